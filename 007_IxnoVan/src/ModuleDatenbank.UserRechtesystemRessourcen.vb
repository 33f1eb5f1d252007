Imports System.Collections.ObjectModel
Imports System.Data.Common
Imports System.Data.SqlClient

Imports MySql.Data.MySqlClient

Partial Module ModuleDatenbank



#Region "User_Rechtesystem"

    Function DBUser_GetGruppeErlaubteRechte(ByVal GruppenID As Integer) As Collection

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim dr As IDataReader

        Dim RechteCol As New Collection
        Dim sqlquery As String

        sqlquery = "SELECT * FROM tbl_User_Gruppe_Erlaubte_Rechte WHERE Gruppen_ID = @p1"


        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlquery = sqlquery.Replace("@", "?")
                    cmd = New MySqlCommand(sqlquery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", GruppenID))
                    dataadapter = New MySqlDataAdapter()

                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sqlquery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", GruppenID))
                    dataadapter = New OleDb.OleDbDataAdapter()

            End Select
            dr = cmd.ExecuteReader()

            While (dr.Read)
                RechteCol.Add(dr.GetInt32(1))
            End While

            dr.Close()


        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei SELECT DBUser_GetErlaubteGruppenRechte")
        End Try

        Return RechteCol

    End Function

    Function DBUser_GetGruppeVerweigerteRechte(ByVal GruppenID As Integer) As Collection

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim dr As IDataReader

        Dim RechteCol As New Collection
        Dim sqlquery As String

        sqlquery = "SELECT * FROM tbl_User_Gruppe_Verweigerte_Rechte WHERE Gruppen_ID = @p1"


        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlquery = sqlquery.Replace("@", "?")
                    cmd = New MySqlCommand(sqlquery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", GruppenID))
                    dataadapter = New MySqlDataAdapter()

                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sqlquery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", GruppenID))
                    dataadapter = New OleDb.OleDbDataAdapter()

            End Select
            dr = cmd.ExecuteReader()

            While (dr.Read)
                RechteCol.Add(dr.GetInt32(1))
            End While

            dr.Close()


        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei SELECT DBUser_GetVerweigerteGruppenRechte")
        End Try

        Return RechteCol

    End Function


    Function DBUser_GruppeVerweigerteRechte_Update(ByVal RechteVerweigert As Collection, ByVal GruppenID As Integer) As Boolean

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim result As Boolean = False

        Dim sqlquery As String = "DELETE FROM tbl_User_Gruppe_Verweigerte_Rechte WHERE Gruppen_ID = @p1"
        Dim insertsqlquery As String = "INSERT INTO tbl_User_Gruppe_Verweigerte_Rechte (Gruppen_ID, Rechte_ID) VALUES (@p1,@p2)"

        Dim RechtID As Integer
        Dim i As Integer

        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlquery = sqlquery.Replace("@", "?")
                    cmd = New MySqlCommand(sqlquery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", GruppenID))
                    dataadapter = New MySqlDataAdapter()
                    cmd.ExecuteNonQuery()

                    'Rechte updaten
                    insertsqlquery = insertsqlquery.Replace("@", "?")
                    For Each RechtID In RechteVerweigert
                        cmd = New MySqlCommand(insertsqlquery)
                        cmd.Connection = globaleConnection
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add(New MySqlParameter("?p1", GruppenID))
                        cmd.Parameters.Add(New MySqlParameter("?p2", RechtID))
                        dataadapter = New MySqlDataAdapter()
                        cmd.ExecuteNonQuery()
                    Next

                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sqlquery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", GruppenID))
                    dataadapter = New OleDb.OleDbDataAdapter()
                    cmd.ExecuteNonQuery()

                    'Rechte updaten
                    For Each i In RechteVerweigert
                        cmd = New OleDb.OleDbCommand(insertsqlquery)
                        cmd.Connection = globaleConnection
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", GruppenID))
                        cmd.Parameters.Add(New OleDb.OleDbParameter("@p2", i))
                        dataadapter = New OleDb.OleDbDataAdapter()
                        cmd.ExecuteNonQuery()
                    Next

            End Select
            result = True

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei UpdateVerweigerte Rechte")
        End Try

        Return result


    End Function

    Function DBUser_GruppeErlaubteRechte_Update(ByVal RechteErlaubt As Collection, ByVal GruppenID As Integer) As Boolean

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim result As Boolean = False

        Dim sqlquery As String = "DELETE FROM tbl_User_Gruppe_Erlaubte_Rechte WHERE Gruppen_ID = @p1"
        Dim insertsqlquery As String = "INSERT INTO tbl_User_Gruppe_Erlaubte_Rechte (Gruppen_ID, Rechte_ID) VALUES (@p1,@p2)"

        Dim RechtID As Integer
        Dim i As Integer

        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlquery = sqlquery.Replace("@", "?")
                    cmd = New MySqlCommand(sqlquery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", GruppenID))
                    dataadapter = New MySqlDataAdapter()
                    cmd.ExecuteNonQuery()

                    'Rechte updaten
                    insertsqlquery = insertsqlquery.Replace("@", "?")
                    For Each RechtID In RechteErlaubt
                        cmd = New MySqlCommand(insertsqlquery)
                        cmd.Connection = globaleConnection
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add(New MySqlParameter("?p1", GruppenID))
                        cmd.Parameters.Add(New MySqlParameter("?p2", RechtID))
                        dataadapter = New MySqlDataAdapter()
                        cmd.ExecuteNonQuery()
                    Next

                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sqlquery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", GruppenID))
                    dataadapter = New OleDb.OleDbDataAdapter()
                    cmd.ExecuteNonQuery()

                    'Rechte updaten
                    For Each i In RechteErlaubt
                        cmd = New OleDb.OleDbCommand(insertsqlquery)
                        cmd.Connection = globaleConnection
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", GruppenID))
                        cmd.Parameters.Add(New OleDb.OleDbParameter("@p2", i))
                        dataadapter = New OleDb.OleDbDataAdapter()
                        cmd.ExecuteNonQuery()
                    Next

            End Select
            result = True

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei UpdateErlaubteGruppenRechte")
        End Try

        Return result


    End Function

    Function DBUser_GruppeUser_Update(ByVal GruppenCol As Collection, ByVal UserID As Integer) As Boolean

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim result As Boolean = False

        Dim sqlquery As String = "DELETE FROM tbl_User_Gruppe_User WHERE User_ID = @p1"
        Dim insertsqlquery As String = "INSERT INTO tbl_User_Gruppe_User (Gruppen_ID, User_ID) VALUES (@p1,@p2)"

        Dim GruppenID As Integer
        Dim i As Integer

        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlquery = sqlquery.Replace("@", "?")
                    cmd = New MySqlCommand(sqlquery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", UserID))
                    dataadapter = New MySqlDataAdapter()
                    cmd.ExecuteNonQuery()

                    insertsqlquery = insertsqlquery.Replace("@", "?")
                    For Each GruppenID In GruppenCol
                        cmd = New MySqlCommand(insertsqlquery)
                        cmd.Connection = globaleConnection
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add(New MySqlParameter("?p1", GruppenID))
                        cmd.Parameters.Add(New MySqlParameter("?p2", UserID))
                        dataadapter = New MySqlDataAdapter()
                        cmd.ExecuteNonQuery()
                    Next

                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sqlquery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", UserID))
                    dataadapter = New OleDb.OleDbDataAdapter()
                    cmd.ExecuteNonQuery()

                    For Each i In GruppenCol
                        cmd = New OleDb.OleDbCommand(insertsqlquery)
                        cmd.Connection = globaleConnection
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", i))
                        cmd.Parameters.Add(New OleDb.OleDbParameter("@p2", UserID))
                        dataadapter = New OleDb.OleDbDataAdapter()
                        cmd.ExecuteNonQuery()
                    Next


            End Select
            result = True

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei UpdateUserGruppen")
        End Try


        Return result


    End Function

    Function DBUser_GetGruppeIDByUserID(ByVal UserID As Integer) As Collection
        'Holt alle GruppenIDs in denen der User ist. Diese liefert das Recht auf Erlaubt oder Verweigert.
        'Es kann also noch 1 oder mehrere Gruppen mehr geben als zurückgegeben werden.

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim dr As IDataReader

        Dim GruppeCol As New Collection
        Dim sqlquery As String

        sqlquery = "SELECT * FROM tbl_User_Gruppe_User WHERE user_ID = @p1"


        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlquery = sqlquery.Replace("@", "?")
                    cmd = New MySqlCommand(sqlquery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", UserID))
                    dataadapter = New MySqlDataAdapter()

                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sqlquery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", UserID))
                    dataadapter = New OleDb.OleDbDataAdapter()

            End Select
            dr = cmd.ExecuteReader()

            While (dr.Read)
                GruppeCol.Add(dr.GetInt32(0))
            End While

            dr.Close()


        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei SELECT DBUser_GetGruppezuUser")
        End Try

        Return GruppeCol

    End Function

    Function DBUser_GetUserByID(ByVal UserID As Integer) As String()

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim dr As IDataReader = Nothing

        Dim UserDaten(4) As String
        Dim sqlquery As String

        sqlquery = "SELECT * FROM tbl_User_User_Name WHERE User_ID = @p1"


        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlquery = sqlquery.Replace("@", "?")
                    cmd = New MySqlCommand(sqlquery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", UserID))
                    dataadapter = New MySqlDataAdapter()

                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sqlquery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", UserID))
                    dataadapter = New OleDb.OleDbDataAdapter()

            End Select
            dr = cmd.ExecuteReader(CommandBehavior.Default)

            While (dr.Read())
                UserDaten(0) = dr.GetString(1)
                UserDaten(1) = dr.GetString(2)
                UserDaten(2) = dr.GetString(3)
                UserDaten(3) = dr.GetString(4)

            End While

            dr.Close()


        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei SELECT DBUser_GetGruppezuUser")
        Finally
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        End Try

        Return UserDaten

    End Function

    Function DBUser_GetUserByNameAndPass(ByVal UserName As String, ByVal Pass As String) As String()

        Dim cmd As IDbCommand
        Dim dr As IDataReader

        Dim UserDaten(5) As String ' (UserName, Vorname, Name, Mail, UserID, Segment)
        Dim sqlquery As String

        sqlquery = "SELECT * FROM Tbl_User_User_Name WHERE Username = @p1 AND Pass = @p2"

        Try
            cmd = DBSetSQLCommand(sqlquery, Nothing)
            DBSetSQLParameterStr(cmd, "@p1", UserName)
            DBSetSQLParameterStr(cmd, "@p2", Pass)
            dr = cmd.ExecuteReader()

            UserDaten(0) = "<leer>" ' damit wird "Username Passwort falsch" einfach angezeigt, wenn kein Satz mindestens vorhanden
            UserDaten(4) = "0" ' Gehört zu UserDaten(0)!!!
            While (dr.Read())
                UserDaten(0) = dr.GetString(1)
                UserDaten(1) = dr.GetString(2)
                UserDaten(2) = dr.GetString(3)
                UserDaten(3) = dr.GetString(4)
                UserDaten(4) = dr.GetInt32(0).ToString()
            End While
            dr.Close()

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei SELECT DBUser_GetUserByNameAndPass")
        End Try

        Return UserDaten

    End Function

#Region "User_Ressourcen"

    Function DBUser_GetRessourcenByID(ByVal UserID As Integer) As ClassRessourceCollection

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim dr As IDataReader
        Dim RessCol As New ClassRessourceCollection
        Dim Ressource As ClassRessource
        Dim sqlquery As String
        sqlquery = "SELECT Ressourcen_ID FROM tbl_User_Ressourcen WHERE User_ID = @p1"

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlquery = sqlquery.Replace("@", "?")
                    cmd = New MySqlCommand(sqlquery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", UserID))
                    dataadapter = New MySqlDataAdapter()

                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sqlquery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", UserID))
                    dataadapter = New OleDb.OleDbDataAdapter()

            End Select


            dr = cmd.ExecuteReader(CommandBehavior.Default)

            While (dr.Read())
                Ressource = DBGetRessourceZuID(dr.GetInt32(0))
                RessCol.Add(Ressource)
            End While

            dr.Close()


        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei SELECT DBUser_GetRessourcenByID")
        End Try

        Return RessCol

    End Function


    Function DBUser_SetRessourcen_Update(ByVal UserID As Integer, ByVal RessourcenCollection As ClassRessourceCollection) As Boolean

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim result As Boolean = False

        Dim sqlquery As String = "DELETE FROM tbl_User_Ressourcen WHERE User_ID = @p1"
        Dim insertsqlquery As String = "INSERT INTO tbl_User_Ressourcen (User_ID, Ressourcen_ID) VALUES (@p1,@p2)"

        Dim i As Integer
        Dim j As Integer

        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    sqlquery = sqlquery.Replace("@", "?")
                    cmd = New MySqlCommand(sqlquery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySqlParameter("?p1", UserID))
                    dataadapter = New MySqlDataAdapter()
                    cmd.ExecuteNonQuery()

                    'Ressourcen updaten
                    insertsqlquery = insertsqlquery.Replace("@", "?")
                    For i = 0 To (RessourcenCollection.Count - 1)
                        cmd = New MySqlCommand(insertsqlquery)
                        cmd.Connection = globaleConnection
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add(New MySqlParameter("?p1", UserID))
                        cmd.Parameters.Add(New MySqlParameter("?p2", RessourcenCollection.Item(i).getID))
                        dataadapter = New MySqlDataAdapter()
                        cmd.ExecuteNonQuery()
                    Next


                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(sqlquery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", UserID))
                    dataadapter = New OleDb.OleDbDataAdapter()
                    cmd.ExecuteNonQuery()

                    'Ressourcen updaten
                    For j = 0 To (RessourcenCollection.Count - 1)
                        cmd = New OleDb.OleDbCommand(insertsqlquery)
                        cmd.Connection = globaleConnection
                        cmd.Parameters.Clear()
                        cmd.Parameters.Add(New OleDb.OleDbParameter("@p1", UserID))
                        cmd.Parameters.Add(New OleDb.OleDbParameter("@p2", RessourcenCollection.Item(j).getID))
                        dataadapter = New OleDb.OleDbDataAdapter()
                        cmd.ExecuteNonQuery()
                    Next

            End Select
            result = True

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei UpdateRessourcen Rechte")
        End Try

        Return result


    End Function


#End Region

    Function DBUser_GetRechte_S_ByID(ByVal UserID As Integer) As String()

        Dim cmd As IDbCommand
        Dim dataadapter As IDbDataAdapter
        Dim dr As IDataReader
        Dim Rechte_S() As String
        Dim RechteCounter As Integer = 0

        Dim SQLQuery As String


        SQLQuery = "SELECT Bez, BezCode FROM Tbl_User_RECHTE WHERE "
        SQLQuery &= "(Rechte_ID IN (SELECT Rechte_ID FROM Tbl_User_USER_ERLAUBTE_RECHTE WHERE USER_ID = " & UserID & ") "
        SQLQuery &= "AND (Rechte_ID NOT IN (SELECT Rechte_ID FROM Tbl_User_USER_VERWEIGERTE_RECHTE WHERE USER_ID = " & UserID & ") "
        SQLQuery &= "AND Rechte_ID NOT IN (SELECT Rechte_ID FROM Tbl_User_Gruppe_Verweigerte_Rechte WHERE Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppen WHERE Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppe_User WHERE User_ID = " & UserID & "))) )) "
        SQLQuery &= "OR (Rechte_ID IN (SELECT Rechte_ID FROM Tbl_User_Gruppe_Erlaubte_Rechte WHERE Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppen WHERE Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppe_User WHERE User_ID = " & UserID & "))) "
        SQLQuery &= "AND (Rechte_ID NOT IN (SELECT Rechte_ID FROM Tbl_User_Gruppe_Verweigerte_Rechte WHERE Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppen WHERE Gruppen_ID IN (SELECT Gruppen_ID FROM Tbl_User_Gruppe_User WHERE User_ID = " & UserID & "))) "
        SQLQuery &= "AND Rechte_ID NOT IN (SELECT Rechte_ID FROM Tbl_User_USER_VERWEIGERTE_RECHTE WHERE USER_ID = " & UserID & ")))"


        Try
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    cmd = New MySqlCommand(SQLQuery)
                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()

                    dataadapter = New MySqlDataAdapter()

                Case DBTYP_OLEDB
                    cmd = New OleDb.OleDbCommand(SQLQuery)

                    cmd.Connection = globaleConnection
                    cmd.Parameters.Clear()

                    dataadapter = New OleDb.OleDbDataAdapter()

            End Select

            dr = cmd.ExecuteReader()


            While (dr.Read())
                ReDim Preserve Rechte_S(RechteCounter)
                Rechte_S(RechteCounter) = dr.GetString(0)
                RechteCounter += 1
            End While

            dr.Close()

        Catch exp As Exception
            MessageBox.Show(exp.Message, "Fehler bei SELECT DBUser_GetRechte_S_ByID")
        End Try

        Return Rechte_S

    End Function

#End Region

End Module
