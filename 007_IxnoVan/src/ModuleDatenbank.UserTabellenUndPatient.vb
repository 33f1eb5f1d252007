' Reads user rights, resources and user counts from the Tbl_User_ tables, keeps Tbl_User_Rechte in
' step with the Rechte.list file beside the program, and saves and loads patient rows in
' Tbl_Patient. Every query runs on the shared globaleConnection, so that connection must be open
' before any call. The DBUser_ methods pick MySQL or OLE DB command classes from the value of
' gibDatenbanktyp(). They grow their result arrays row by row, report errors in a message box and
' return whatever was collected up to that point. The patient methods build their commands through
' DBSetSQLCommand and the typed DBSetSQLParameter helpers, and signal failure only through their
' return value, without any message.
Imports System.IO
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Microsoft.Win32
Imports System.Data.Sql
Imports System.ServiceProcess


Partial Module ModuleDatenbank

#Region "Funktionen zum Lesen der Tbl_User_..."


    ''' <summary>
    ''' Collects the BezCode values of the rights the user effectively holds, combining personal and
    ''' group grants and denials in a single query; the result holds codes, not IDs or names.
    ''' </summary>
    Public Function DBUser_GetRechte_I_ByID(ByVal UserID As Integer) As Integer()
        ' Funktion fragt die freigegebenen Rechte eines Users ab

        Dim cmd As IDbCommand
        Dim dataAdapter As IDbDataAdapter
        Dim reader As IDataReader
        Dim plString As String

        ' Left unsized, so a query that yields no rows never enters the loop and Nothing is
        ' returned instead of an empty array.
        Dim Rechte As Integer()
        Dim counter As Integer = 0


        ' A right is returned if it is allowed for the user directly or through any of the user's
        ' groups, and is denied neither for the user nor for any of those groups, so a denial at
        ' either level outranks any grant. Example: right 7 allowed in
        ' Tbl_User_USER_ERLAUBTE_RECHTE but listed in Tbl_User_Gruppe_Verweigerte_Rechte for one
        ' of the user's groups is left out. Group lookups pass through Tbl_User_Gruppen, so only
        ' memberships whose group exists there count.
        plString = "SELECT Bez, BezCode FROM Tbl_User_RECHTE WHERE (Rechte_ID IN " & _
                        "(SELECT Rechte_ID FROM Tbl_User_USER_ERLAUBTE_RECHTE WHERE " & _
                        "USER_ID = " & CType(UserID, String) & ") " & _
                        "AND (Rechte_ID NOT IN " & _
                        "(SELECT Rechte_ID FROM Tbl_User_USER_VERWEIGERTE_RECHTE WHERE " & _
                        "USER_ID = " & CType(UserID, String) & ") " & _
                        "AND Rechte_ID NOT IN " & _
                        "(SELECT Rechte_ID FROM Tbl_User_Gruppe_Verweigerte_Rechte WHERE " & _
                        "Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppen WHERE " & _
                        "Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppe_User WHERE " & _
                        "User_ID = " & CType(UserID, String) & "))) )) " & _
                        "OR (Rechte_ID IN " & _
                        "(SELECT Rechte_ID FROM Tbl_User_Gruppe_Erlaubte_Rechte WHERE " & _
                        "Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppen WHERE " & _
                        "Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppe_User WHERE " & _
                        "User_ID = " & CType(UserID, String) & "))) " & _
                        "AND (Rechte_ID NOT IN " & _
                        "(SELECT Rechte_ID FROM Tbl_User_Gruppe_Verweigerte_Rechte WHERE " & _
                        "Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppen WHERE " & _
                        "Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppe_User WHERE " & _
                        "User_ID = " & CType(UserID, String) & "))) " & _
                        "AND Rechte_ID NOT IN " & _
                        "(SELECT Rechte_ID FROM Tbl_User_USER_VERWEIGERTE_RECHTE WHERE " & _
                        "USER_ID = " & CType(UserID, String) & ")))"

        Try

            ' The provider-specific command class is chosen from gibDatenbanktyp(); for any other
            ' value cmd stays Nothing and ExecuteReader throws, which lands in the Catch below.
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    cmd = New MySqlCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New MySqlDataAdapter

                Case DBTYP_OLEDB
                    cmd = New OleDbCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New OleDbDataAdapter

            End Select


            reader = cmd.ExecuteReader
            While reader.Read
                ' ReDim Preserve reallocates and copies once per row, so with three rows the array
                ' grows to lengths 1, 2 and 3 and ends exactly as long as the row count.
                ReDim Preserve Rechte(counter)
                ' Ordinal 1 is BezCode; Bez at ordinal 0 is selected but not read here.
                Rechte(counter) = reader.GetInt32(1)
                counter += 1
            End While

            reader.Close()

        Catch ex As Exception
            ' The reader is closed only if it was actually opened; the codes read before the error
            ' are still returned after the message is shown.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                reader.Close()
            End If
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GetRechte_I_ByID")
        End Try

        Return Rechte

    End Function


    ''' <summary>
    ''' Returns the ressourcen_id values assigned to one user in Tbl_User_ressourcen, in the order
    ''' the database delivers them; as in the rights lookup, no rows leaves the array Nothing.
    ''' </summary>
    Public Function DBUser_GetRessourcen_ByUserID(ByVal UserID As Integer) As Integer()
        ' Funktion fragt die freigegebenen Ressourcen eines Users ab

        Dim cmd As IDbCommand
        Dim dataAdapter As IDbDataAdapter
        Dim reader As IDataReader
        Dim plString As String

        Dim Resssourcen As Integer()
        Dim counter As Integer = 0

        plString = "SELECT ressourcen_id FROM Tbl_User_ressourcen WHERE USER_ID = @p1"

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    ' MySQL placeholders here use the ? prefix, so @p1 in the text becomes ?p1,
                    ' which matches the name given to the MySqlParameter below.
                    plString = plString.Replace("@", "?")
                    cmd = New MySqlCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", CType(UserID, Integer)))
                    dataAdapter = New MySqlDataAdapter

                Case DBTYP_OLEDB
                    cmd = New OleDbCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    ' OleDbCommand binds parameters by the order in which they were added rather
                    ' than by name, so with one placeholder the name is irrelevant.
                    cmd.Parameters.Add(New OleDbParameter("@p1", CType(UserID, Integer)))
                    dataAdapter = New OleDbDataAdapter

            End Select

            reader = cmd.ExecuteReader
            While reader.Read
                ReDim Preserve Resssourcen(counter)
                Resssourcen(counter) = reader.GetInt32(0)
                counter += 1
            End While

            reader.Close()

        Catch ex As Exception
            ' The message is shown and whatever was read before the error is returned.
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_RessourcenZuUserID")
        End Try

        Return Resssourcen

    End Function


    ''' <summary>
    ''' Returns the Bez names of every row in Tbl_User_Rechte in database order; its entries line up
    ''' with DBUser_GetAlleRechte_I by index only as far as both identical, unordered queries return
    ''' their rows in the same order.
    ''' </summary>
    Public Function DBUser_GetAlleRechte_S() As String()
        ' Funktion fragt die Bezeichnungen aller Rechte ab

        Dim cmd As IDbCommand
        Dim dataAdapter As IDbDataAdapter
        Dim reader As IDataReader = Nothing
        Dim plString As String

        ' Sized to one element up front, so an empty table returns a one-element array holding
        ' Nothing rather than Nothing itself; the first row simply overwrites index 0.
        Dim Rechte(0) As String
        Dim counter As Integer = 0

        plString = "SELECT Bez, BezCode FROM Tbl_User_Rechte"

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    cmd = New MySqlCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New MySqlDataAdapter

                Case DBTYP_OLEDB
                    cmd = New OleDbCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New OleDbDataAdapter

            End Select

            reader = cmd.ExecuteReader
            While reader.Read
                ReDim Preserve Rechte(counter)
                ' Ordinal 0 is Bez; a NULL Bez makes GetString throw, which ends the loop through
                ' the Catch.
                Rechte(counter) = reader.GetString(0)
                counter += 1
            End While

            reader.Close()

        Catch ex As Exception
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                reader.Close()
            End If
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GEtAlleRechte_S")
        End Try

        Return Rechte

    End Function


    ''' <summary>
    ''' Runs the same query as DBUser_GetAlleRechte_S but reads BezCode; because the array starts
    ''' with one element, an empty table returns a single 0.
    ''' </summary>
    Public Function DBUser_GetAlleRechte_I() As Integer()
        ' Funktion fragt die Codes aller Rechte ab

        Dim cmd As IDbCommand
        Dim dataAdapter As IDbDataAdapter
        Dim reader As IDataReader = Nothing
        Dim plString As String

        Dim Rechte(0) As Integer
        Dim counter As Integer = 0

        plString = "SELECT Bez, BezCode FROM Tbl_User_Rechte"

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    cmd = New MySqlCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New MySqlDataAdapter

                Case DBTYP_OLEDB
                    cmd = New OleDbCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New OleDbDataAdapter

            End Select

            reader = cmd.ExecuteReader
            While reader.Read
                ReDim Preserve Rechte(counter)
                Rechte(counter) = reader.GetInt32(1)
                counter += 1
            End While

            reader.Close()

        Catch ex As Exception
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                reader.Close()
            End If
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GEtAlleRechte_S")
        End Try

        Return Rechte

    End Function


    ''' <summary>
    ''' Returns every ressource_id from Tbl_ressourcen sorted by Reihenfolge; an empty table yields
    ''' a single 0 from the pre-sized array.
    ''' </summary>
    Public Function DBUser_GetAlleRessourcen() As Integer()
        ' Funktion fragt alle Ressourcen in ihrer Reihenfolge ab

        Dim cmd As IDbCommand
        Dim dataAdapter As IDbDataAdapter
        Dim reader As IDataReader = Nothing
        Dim plString As String

        Dim Ressourcen(0) As Integer
        Dim counter As Integer = 0

        plString = "SELECT ressource_id FROM Tbl_ressourcen ORDER BY Reihenfolge"

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    cmd = New MySqlCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New MySqlDataAdapter

                Case DBTYP_OLEDB
                    cmd = New OleDbCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New OleDbDataAdapter

            End Select

            reader = cmd.ExecuteReader
            While reader.Read
                ReDim Preserve Ressourcen(counter)
                Ressourcen(counter) = reader.GetInt32(0)
                counter += 1
            End While

            reader.Close()

        Catch ex As Exception
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                reader.Close()
            End If
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GetAlleRessourcen")
        End Try

        Return Ressourcen

    End Function


    ''' <summary>
    ''' Counts the rows of Tbl_User_User_Name by reading them all on the client; an empty table
    ''' gives 0, and after an error the rows counted so far are returned.
    ''' </summary>
    Public Function DBUser_GetAnzahlBenutzer() As Integer
        ' Funktion zaehlt die angelegten Benutzer

        Dim cmd As IDbCommand
        Dim dataAdapter As IDbDataAdapter
        Dim reader As IDataReader = Nothing
        Dim plString As String

        Dim counter As Integer = 0

        plString = "SELECT * FROM Tbl_User_User_Name"

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    cmd = New MySqlCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New MySqlDataAdapter

                Case DBTYP_OLEDB
                    cmd = New OleDbCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    dataAdapter = New OleDbDataAdapter

            End Select

            reader = cmd.ExecuteReader
            While reader.Read
                counter += 1
            End While

            reader.Close()

        Catch ex As Exception
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                reader.Close()
            End If
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GetAnzahlBenutzer")
        End Try

        Return counter

    End Function


#End Region


    ''' <summary>
    ''' Makes Tbl_User_Rechte match Rechte.list: it snapshots both sides as "Bez (BezCode)" strings,
    ''' inserts each file entry that has no equal row, then deletes each row that has no equal file
    ''' entry. Equality compares the name and the number parsed by Ex_Bez and Ex_BezCode, so spaces
    ''' around the name do not matter.
    ''' </summary>
    Public Function DBUser_CheckSettings() As Boolean
        ' Funktion gleicht die Tabelle Tbl_User_Rechte mit der Datei Rechte.list ab

        Dim reader As IDataReader = Nothing
        Dim dataAdapter As IDbDataAdapter
        Dim cmd As IDbCommand
        Dim zeile As String
        Dim ergebnis As Boolean = False
        Dim rechteDB As Collection
        Dim rechteDatei As New Collection
        rechteDB = New Collection
        Dim plString As String

        ' The file is read from the program's start folder with UTF-7 decoding, one entry per
        ' line; a missing file throws here, outside the Try, so that exception reaches the caller.
        ' Blank lines are kept and fail later when parsed.
        Dim sr As New StreamReader(Application.StartupPath & "\Rechte.list", System.Text.Encoding.UTF7)
        Do
            zeile = sr.ReadLine()
            If zeile IsNot Nothing Then
                rechteDatei.Add(zeile)
            End If
        Loop While zeile IsNot Nothing
        sr.Close()

        plString = "SELECT * FROM Tbl_User_Rechte"

        Dim gefunden As Boolean
        Dim strDatei As String
        Dim strDB As String
        Dim strDB2 As String
        Dim strDatei2 As String

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    cmd = New MySqlCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    reader = cmd.ExecuteReader
                    While reader.Read
                        ' Each row is rendered in the file's own "Bez (BezCode)" form from the
                        ' second and third columns, so both collections are parsed by the same
                        ' helpers; the third column must be readable as an integer.
                        rechteDB.Add(reader.GetString(1) & " (" & CStr(reader.GetInt32(2)) & ")")
                    End While
                    reader.Close()

                Case DBTYP_OLEDB
                    cmd = New OleDbCommand(plString)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    reader = cmd.ExecuteReader
                    While reader.Read
                        rechteDB.Add(reader.GetString(1) & " (" & CStr(reader.GetInt32(2)) & ")")
                    End While
                    reader.Close()

            End Select

            If Not reader.IsClosed Then
                reader.Close()
            End If

            ' Rechte aus der Datei, die in der Datenbank fehlen, werden eingetragen
            For Each strDatei In rechteDatei
                ' The inner loop scans every snapshot entry without stopping at a match; gefunden
                ' only records whether any of them matched.
                gefunden = False
                For Each strDB In rechteDB
                    If Ex_Bez(strDatei) = Ex_Bez(strDB) And Ex_BezCode(strDatei) = Ex_BezCode(strDB) Then
                        gefunden = True
                    End If
                Next

                If Not gefunden Then
                    ' Matching runs against the snapshot taken before any insert, so a line
                    ' repeated in the file and absent from the table is inserted once per
                    ' repetition.
                    plString = "INSERT INTO Tbl_User_Rechte (bez, bezcode) VALUES (@p1, @p2)"
                    Select Case gibDatenbanktyp()
                        Case DBTYP_MYSQL
                            plString = plString.Replace("@", "?")
                            cmd = New MySqlCommand(plString)
                            cmd.Connection = globaleConnection
                            cmd.Parameters.Clear()
                            cmd.Parameters.Add(New MySqlParameter("?p1", Ex_Bez(strDatei)))
                            cmd.Parameters.Add(New MySqlParameter("?p2", Ex_BezCode(strDatei)))
                            dataAdapter = New MySqlDataAdapter
                            cmd.ExecuteNonQuery()

                        Case DBTYP_OLEDB
                            cmd = New OleDbCommand(plString)
                            cmd.Connection = globaleConnection
                            cmd.Parameters.Clear()
                            ' Added in placeholder order, which is the order OLE DB binds by.
                            cmd.Parameters.Add(New OleDbParameter("@p1", Ex_Bez(strDatei)))
                            cmd.Parameters.Add(New OleDbParameter("@p2", Ex_BezCode(strDatei)))
                            dataAdapter = New OleDbDataAdapter
                            cmd.ExecuteNonQuery()

                    End Select
                End If
            Next

            ' Rechte aus der Datenbank, die in der Datei fehlen, werden geloescht
            For Each strDB2 In rechteDB
                ' Deletion is checked against the original snapshot only; rows inserted above came
                ' from the file and would match anyway.
                gefunden = False
                For Each strDatei2 In rechteDatei
                    If Ex_Bez(strDatei2) = Ex_Bez(strDB2) And Ex_BezCode(strDatei2) = Ex_BezCode(strDB2) Then
                        gefunden = True
                    End If
                Next

                If Not gefunden Then
                    ' The DELETE matches on both bez and bezcode, so duplicate rows with the same
                    ' pair all go in one statement, and a later duplicate in the snapshot then
                    ' deletes nothing.
                    plString = "DELETE FROM Tbl_User_Rechte WHERE bez = @p1 AND bezcode = @p2"
                    Select Case gibDatenbanktyp()
                        Case DBTYP_MYSQL
                            plString = plString.Replace("@", "?")
                            cmd = New MySqlCommand(plString)
                            cmd.Connection = globaleConnection
                            cmd.Parameters.Clear()
                            cmd.Parameters.Add(New MySqlParameter("?p1", Ex_Bez(strDB2)))
                            cmd.Parameters.Add(New MySqlParameter("?p2", Ex_BezCode(strDB2)))
                            dataAdapter = New MySqlDataAdapter
                            cmd.ExecuteNonQuery()

                        Case DBTYP_OLEDB
                            cmd = New OleDbCommand(plString)
                            cmd.Connection = globaleConnection
                            cmd.Parameters.Clear()
                            cmd.Parameters.Add(New OleDbParameter("@p1", Ex_Bez(strDB2)))
                            cmd.Parameters.Add(New OleDbParameter("@p1", Ex_BezCode(strDB2)))
                            dataAdapter = New OleDbDataAdapter
                            cmd.ExecuteNonQuery()

                    End Select
                End If
            Next

        Catch ex As Exception
            ' Any error, including a malformed file line, ends the sync at that point. Statements
            ' already executed stay in the database and the error is shown to the user.
            MessageBox.Show(ex.Message, "Fehler bei DBUser_CheckSettings")
            Try
                If Not reader.IsClosed Then
                    reader.Close()
                End If
            Catch ex2 As Exception
            End Try
        End Try

        ' Closes the reader if the Catch left it open; after a successful run it is already
        ' closed.
        If reader IsNot Nothing AndAlso Not reader.IsClosed Then
            reader.Close()
        End If

        Return ergebnis

    End Function


    ''' <summary>
    ''' Returns the name part of an entry by cutting one character before "(" and trimming, so the
    ''' format expects a space before the bracket. Example: in "Patient bearbeiten (12)" the "("
    ''' sits at index 19, so Substring(0, 18) gives "Patient bearbeiten". A line without "(" gives a
    ''' length of -2, and Substring throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Function Ex_Bez(ByVal str As String) As String
        Dim bez As String = str.Substring(0, str.IndexOf("(") - 1)
        Return bez.Trim()
    End Function


    ''' <summary>
    ''' Parses the text between the first "(" and the first ")". Example: in "Patient bearbeiten
    ''' (12)" the brackets sit at 19 and 22, so Substring(20, 2) is "12" and CInt gives 12;
    ''' non-numeric content makes CInt throw.
    ''' </summary>
    Private Function Ex_BezCode(ByVal str As String) As Integer
        Dim bezCode As Integer = CInt(str.Substring(str.IndexOf("(") + 1, str.IndexOf(")") - str.IndexOf("(") - 1))
        Return bezCode
    End Function


    ''' <summary>
    ''' Upserts a patient keyed by pat_nr_ais: a SELECT decides between UPDATE and INSERT, and True
    ''' is returned only when that statement ran without an exception. Every failure, in the lookup
    ''' or in the write, is swallowed and shows up only as False.
    ''' </summary>
    Public Function DBPat_Save(ByVal Patient As ClassPPPatient) As Boolean
        ' Funktion speichert einen Patienten (Update oder Insert)

        Dim cmd As IDbCommand
        Dim reader As IDataReader
        Dim vorhanden As Boolean
        Dim erfolg As Boolean = False
        vorhanden = False
        Dim sqlInsert As String
        Dim sqlSelect As String = "SELECT * FROM tbl_Patient WHERE pat_nr_ais = @pat_nr_ais"
        Dim sqlUpdate As String = "UPDATE Tbl_Patient SET pat_anrede = @p1, pat_titel = @p2, pat_name = @p3, pat_vorname = @p4, pat_gebdat = @p5, pat_str = @p6, pat_plz = @p7, pat_ort = @p8, pat_tel = @p10, pat_onlineID = @p11, pat_online = @p12, pat_email = @p13, pat_onlineTransfer = @ot WHERE pat_nr_ais = @nr"
        sqlInsert = "INSERT INTO Tbl_Patient (pat_nr_ais, pat_anrede, pat_titel, pat_name, pat_vorname, pat_gebdat, pat_str, pat_plz, pat_ort, pat_tel,pat_onlineID, pat_online, pat_email, pat_onlineTransfer) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @ot)"

        Try
            ' If this check fails, the function returns False without saving.
            cmd = DBSetSQLCommand(sqlSelect, globaleConnection)
            DBSetSQLParameterStr(cmd, "@pat_nr_ais", Patient.getPatientennummer())
            reader = cmd.ExecuteReader
            ' Any returned row marks the patient as present; the rows are read only to drain the
            ' reader.
            While reader.Read
                vorhanden = True
            End While
            reader.Close()
        Catch ex As Exception
            Return erfolg
        End Try

        If vorhanden Then
            Try
                ' Parameters are added in the order their placeholders appear in the SQL; the
                ' update has no @p9, and @nr, the key in the WHERE clause, comes last.
                cmd = DBSetSQLCommand(sqlUpdate, globaleConnection)
                DBSetSQLParameterStr(cmd, "@p1", Patient.getAnrede())
                DBSetSQLParameterStr(cmd, "@p2", Patient.getTitel())
                DBSetSQLParameterStr(cmd, "@p3", Patient.getNachname())
                DBSetSQLParameterStr(cmd, "@p4", Patient.getVorname())
                DBSetSQLParameterDat(cmd, "@p5", Patient.getGeburtsdatum())
                DBSetSQLParameterStr(cmd, "@p6", Patient.getStrasse())
                DBSetSQLParameterStr(cmd, "@p7", Patient.getPlz())
                DBSetSQLParameterStr(cmd, "@p8", Patient.getOrt())
                DBSetSQLParameterStr(cmd, "@p10", Patient.getTel())
                DBSetSQLParameterInt(cmd, "@p11", Patient.OnlineID)
                ' CInt of a Boolean gives -1 for True and 0 for False, so pat_online stores -1 or
                ' 0; DBPat_LoadbyAIS reads any nonzero value back as True.
                DBSetSQLParameterInt(cmd, "@p12", CInt(Patient.Online))
                DBSetSQLParameterStr(cmd, "@p13", Patient.Email)
                DBSetSQLParameterBoo(cmd, "@ot", Patient.OnlineTransfer)
                DBSetSQLParameterStr(cmd, "@nr", Patient.getPatientennummer())
                cmd.ExecuteNonQuery()
                erfolg = True
            Catch ex As Exception
            End Try
        Else
            Try
                cmd = DBSetSQLCommand(sqlInsert, globaleConnection)
                ' The patient number is bound as an integer here; a number that is not numeric
                ' makes CInt throw, the Catch swallows it, and the function returns False.
                DBSetSQLParameterInt(cmd, "@p1", CInt(Patient.getPatientennummer()))
                DBSetSQLParameterStr(cmd, "@p2", Patient.getAnrede())
                DBSetSQLParameterStr(cmd, "@p3", Patient.getTitel())
                DBSetSQLParameterStr(cmd, "@p4", Patient.getNachname())
                DBSetSQLParameterStr(cmd, "@p5", Patient.getVorname())
                DBSetSQLParameterDat(cmd, "@p6", Patient.getGeburtsdatum())
                DBSetSQLParameterStr(cmd, "@p7", Patient.getStrasse())
                DBSetSQLParameterStr(cmd, "@p8", Patient.getPlz())
                DBSetSQLParameterStr(cmd, "@p9", Patient.getOrt())
                DBSetSQLParameterStr(cmd, "@p10", Patient.getTel())
                DBSetSQLParameterInt(cmd, "@p11", Patient.OnlineID)
                DBSetSQLParameterInt(cmd, "@p12", CInt(Patient.Online))
                DBSetSQLParameterStr(cmd, "@p13", Patient.Email)
                DBSetSQLParameterBoo(cmd, "@ot", Patient.OnlineTransfer)
                cmd.ExecuteNonQuery()
                erfolg = True
            Catch ex As Exception
            End Try
        End If

        Return erfolg

    End Function


    ''' <summary>
    ''' Loads one patient by pat_nr_ais and maps the columns by position, so the column order of
    ''' Tbl_Patient decides which field lands where. Returns Nothing for "-1" or after an error in a
    ''' required column, and an empty ClassPPPatient when no row matches.
    ''' </summary>
    Public Function DBPat_LoadbyAIS(ByVal AIS_NR As String) As ClassPPPatient
        ' Funktion laedt einen Patienten anhand seiner Patientennummer

        Dim reader As IDataReader = Nothing
        Dim cmd As IDbCommand
        Dim pat As ClassPPPatient

        ' The value "-1", after trimming, means no patient and skips the query; a Nothing argument
        ' throws here, outside the Try.
        If AIS_NR.Trim() <> "-1" Then
            Dim plString As String = "SELECT * FROM Tbl_Patient WHERE pat_nr_ais = @p1"
            Try
                cmd = DBSetSQLCommand(plString, globaleConnection)
                DBSetSQLParameterStr(cmd, "@p1", AIS_NR)
                reader = cmd.ExecuteReader
                pat = New ClassPPPatient()
                ' Only the first matching row is read. Ordinals 1 to 9 must be non-NULL: a DBNull
                ' there throws, and the outer Catch turns the result into Nothing.
                If reader.Read Then
                    pat.setPatientennummer(reader.GetString(1))
                    pat.setAnrede(reader.GetString(2))
                    pat.setTitel(reader.GetString(3))
                    pat.setNachname(reader.GetString(4))
                    pat.setVorname(reader.GetString(5))
                    pat.setGeburtsdatum(reader.GetDateTime(6))
                    pat.setStrasse(reader.GetString(7))
                    pat.setPlz(reader.GetString(8))
                    pat.setOrt(reader.GetString(9))
                    ' Ordinals 10 to 14 are each read in their own Try, so a NULL or mismatched
                    ' value leaves that property at the ClassPPPatient default and loading
                    ' continues.
                    Try
                        pat.setTel(reader.GetString(10))
                    Catch ex As Exception
                    End Try
                    Try
                        pat.OnlineID = reader.GetInt32(11)
                    Catch ex As Exception
                    End Try
                    Try
                        ' Any nonzero integer becomes True, which matches the -1 or 0 written by
                        ' DBPat_Save.
                        pat.Online = CBool(reader.GetInt32(12))
                    Catch ex As Exception
                    End Try
                    Try
                        pat.Email = reader.GetString(13)
                    Catch ex As Exception
                    End Try
                    Try
                        pat.OnlineTransfer = reader.GetBoolean(14)
                    Catch ex As Exception
                    End Try
                End If
                reader.Close()
            Catch ex As Exception
                ' A failure in any required column discards the partly filled patient.
                pat = Nothing
            Finally
                ' The reader may already be closed, or still Nothing if the command failed; the
                ' inner Try absorbs any error from closing or disposing it.
                Try
                    reader.Close()
                    reader.Dispose()
                Catch ex As Exception
                End Try
            End Try
        Else
            pat = Nothing
        End If

        Return pat

    End Function

End Module
