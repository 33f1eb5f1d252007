Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Module ModuleDatenbank

#Region "User"

    Public Function DBUser_UserGruppe_Insert(ByVal BezeichnungDerGruppe As String) As Boolean
        Dim ok As Boolean = False
        Dim sqlInsert As String = "INSERT INTO tbl_User_Gruppen (Name) VALUES (@p1)"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                sqlInsert = sqlInsert.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlInsert)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", BezeichnungDerGruppe))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlInsert)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", BezeichnungDerGruppe))
                da = New OleDbDataAdapter
            End If
            cmd.ExecuteNonQuery()
            ok = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei Insert User_Gruppe")
        End Try
        Return ok
    End Function

    Public Function DBUser_UserGruppe_Delete(ByVal ID As Integer) As Boolean
        Dim ok As Boolean = False
        Dim sqlDelete As String = "DELETE FROM tbl_User_Gruppen WHERE gruppen_id = @p1"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                sqlDelete = sqlDelete.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlDelete)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", ID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlDelete)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", ID))
                da = New OleDbDataAdapter

            End If

            cmd.ExecuteNonQuery()
            ok = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei Delete User_Gruppe")
        End Try
        Return ok
    End Function

    Public Function DBUser_GetAllUserName() As Collection
        Dim allUserName As New Collection
        Dim sqlSelect As String = "SELECT * FROM tbl_User_User_Name"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlSelect)
                cmd.Connection = globaleConnection
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlSelect)
                cmd.Connection = globaleConnection
                da = New OleDbDataAdapter
            End If
            Dim dr As IDataReader
            dr = cmd.ExecuteReader()
            Try
                Do While dr.Read()
                    allUserName.Add(dr.GetString(1) & " (" & dr.GetString(3) & " " & dr.GetString(4) & ") [" & dr.GetInt32(0) & "]")
                Loop
            Finally
                dr.Close()
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GetAllUserName")
        End Try
        Return allUserName
    End Function

    Public Function DBUser_GetAlleGruppen() As Collection
        Dim allGruppen As New Collection
        Dim sqlSelect As String = "SELECT * FROM tbl_User_Gruppen"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlSelect)
                cmd.Connection = globaleConnection
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlSelect)
                cmd.Connection = globaleConnection
                da = New OleDbDataAdapter
            End If
            Dim dr As IDataReader
            dr = cmd.ExecuteReader()
            Do While dr.Read()
                allGruppen.Add(dr.GetString(1) & " [" & dr.GetInt32(0) & "]")
            Loop
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GetAllGruppen")
        End Try
        Return allGruppen
    End Function

    Public Function DBUser_UserName_Insert(ByVal UserName As String, ByVal Pass As String, ByVal Vorname As String, ByVal Nachname As String) As Boolean
        Dim ok As Boolean = False
        Dim sqlInsert As String = "INSERT INTO tbl_User_User_Name (UserName, Pass, Vorname, Nachname) VALUES (@p1,@p2,@p3,@p4)"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                sqlInsert = sqlInsert.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlInsert)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserName))
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p2", Pass))
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p3", Vorname))
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p4", Nachname))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlInsert)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserName))
                cmd.Parameters.Add(New OleDbParameter("@p2", Pass))
                cmd.Parameters.Add(New OleDbParameter("@p3", Vorname))
                cmd.Parameters.Add(New OleDbParameter("@p4", Nachname))
                da = New OleDbDataAdapter
            End If
            cmd.ExecuteNonQuery()
            ok = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei Insert UserName")
        End Try
        Return ok
    End Function

    Public Function DBUser_UserName_Delete(ByVal UserID As String) As Boolean
        Dim ok As Boolean = False
        Dim sqlDelete1 As String = "DELETE FROM tbl_User_Gruppe_User WHERE User_ID = @p1"
        Dim sqlDelete2 As String = "DELETE FROM tbl_User_User_Erlaubte_Rechte WHERE User_ID = @p1"
        Dim sqlDelete3 As String = "DELETE FROM tbl_User_User_Verweigerte_Rechte WHERE User_ID = @p1"
        Dim sqlDelete4 As String = "DELETE FROM tbl_User_User_Name WHERE User_ID = @p1"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                sqlDelete1 = sqlDelete1.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlDelete1)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
                cmd.ExecuteNonQuery()

                sqlDelete2 = sqlDelete2.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlDelete2)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
                cmd.ExecuteNonQuery()

                sqlDelete3 = sqlDelete3.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlDelete3)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
                cmd.ExecuteNonQuery()

                sqlDelete4 = sqlDelete4.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlDelete4)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
                cmd.ExecuteNonQuery()
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlDelete1)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                da = New OleDbDataAdapter
                cmd.ExecuteNonQuery()

                cmd = New OleDbCommand(sqlDelete2)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                da = New OleDbDataAdapter()
                cmd.ExecuteNonQuery()

                cmd = New OleDbCommand(sqlDelete3)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                da = New OleDbDataAdapter()
                cmd.ExecuteNonQuery()

                cmd = New OleDbCommand(sqlDelete4)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                da = New OleDbDataAdapter()
                cmd.ExecuteNonQuery()
            End If

            ok = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei Delete User")
        End Try
        Return ok
    End Function

    Public Function DBUser_UserName_Update(ByVal UserName As String, ByVal Pass As String, ByVal Vorname As String, ByVal Nachname As String, ByVal UserID As Integer) As Boolean
        Dim ok As Boolean = False
        Dim sqlInsert As String = "INSERT INTO tbl_User_User_Name (UserName, Pass, Vorname, Nachname) VALUES (@p1,@p2,@p3,@p4)"
        sqlInsert = "UPDATE tbl_User_User_Name SET Username = @p1, Pass = @p2, Vorname = @p3, Nachname = @p4 WHERE User_ID = @p5"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                sqlInsert = sqlInsert.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlInsert)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserName))
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p2", Pass))
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p3", Vorname))
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p4", Nachname))
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p5", UserID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlInsert)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserName))
                cmd.Parameters.Add(New OleDbParameter("@p2", Pass))
                cmd.Parameters.Add(New OleDbParameter("@p3", Vorname))
                cmd.Parameters.Add(New OleDbParameter("@p4", Nachname))
                cmd.Parameters.Add(New OleDbParameter("@p5", UserID))
                da = New OleDbDataAdapter
            End If
            cmd.ExecuteNonQuery()
            ok = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei Update UserName")
        End Try
        Return ok
    End Function

    Public Function DBUser_GetAlleRechte() As Collection
        Dim allGruppen As New Collection
        Dim sqlSelect As String = "SELECT * FROM tbl_User_Rechte"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlSelect)
                cmd.Connection = globaleConnection
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlSelect)
                cmd.Connection = globaleConnection
                da = New OleDbDataAdapter
            End If
            Dim dr As IDataReader
            dr = cmd.ExecuteReader()
            Do While dr.Read()
                allGruppen.Add(dr.GetString(1) + " [" + dr.GetInt32(0).ToString + "]")
            Loop
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GetAllRechte")
        End Try
        Return allGruppen
    End Function

    Public Function DBUser_GetUserErlaubteRechte(ByVal UserID As Integer) As Collection
        Dim userErlaubteRechte As New Collection
        Dim sqlSelect As String = "SELECT * FROM tbl_User_User_Erlaubte_Rechte WHERE User_ID = @p1"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                sqlSelect = sqlSelect.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlSelect)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlSelect)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                da = New OleDbDataAdapter
            End If
            Dim dr As IDataReader
            dr = cmd.ExecuteReader()
            Do While dr.Read()
                userErlaubteRechte.Add(dr.GetInt32(1))
            Loop
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GetErlaubteRechte")
        End Try
        Return userErlaubteRechte
    End Function

    Public Function DBUser_GetUserVerweigerteRechte(ByVal UserID As Integer) As Collection
        Dim userVerweigerteRechte As New Collection
        Dim sqlSelect As String = "SELECT * FROM tbl_User_User_Verweigerte_Rechte WHERE User_ID = @p1"
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            If dbtyp = DBTYP_MYSQL Then
                sqlSelect = sqlSelect.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlSelect)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlSelect)
                cmd.Connection = globaleConnection
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                da = New OleDbDataAdapter
            End If
            Dim dr As IDataReader
            dr = cmd.ExecuteReader()
            Do While dr.Read()
                userVerweigerteRechte.Add(dr.GetInt32(1))
            Loop
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler bei SELECT DBUser_GetVerweigerteRechte")
        End Try
        Return userVerweigerteRechte
    End Function

    Public Function DBUser_UserVerweigerteRechte_Update(ByVal RechteVerweigert As Collection, ByVal UserID As Integer) As Boolean
        Dim ok As Boolean = False
        Dim sqlDelete As String = "DELETE FROM tbl_User_User_Verweigerte_Rechte WHERE User_ID = @p1"
        Dim tx As IDbTransaction = Nothing
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            tx = globaleConnection.BeginTransaction()
            If dbtyp = DBTYP_MYSQL Then
                sqlDelete = sqlDelete.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlDelete)
                cmd.Connection = globaleConnection
                cmd.Transaction = tx
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
                cmd.ExecuteNonQuery()

                Dim sqlUpdate As String = "INSERT INTO tbl_User_User_Verweigerte_Rechte (User_ID, Rechte_ID) VALUES (@p1,@p2)"
                sqlUpdate = sqlUpdate.Replace("@", "?")
                For Each r As Integer In RechteVerweigert
                    cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlUpdate)
                    cmd.Connection = globaleConnection
                    cmd.Transaction = tx
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                    cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p2", r))
                    da = New MySql.Data.MySqlClient.MySqlDataAdapter
                    cmd.ExecuteNonQuery()
                Next
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlDelete)
                cmd.Connection = globaleConnection
                cmd.Transaction = tx
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                da = New OleDbDataAdapter
                cmd.ExecuteNonQuery()

                Dim sqlUpdate As String = "INSERT INTO tbl_User_User_Verweigerte_Rechte (User_ID, Rechte_ID) VALUES (@p1,@p2)"
                For Each r As Integer In RechteVerweigert
                    cmd = New OleDbCommand(sqlUpdate)
                    cmd.Connection = globaleConnection
                    cmd.Transaction = tx
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                    cmd.Parameters.Add(New OleDbParameter("@p2", r))
                    da = New OleDbDataAdapter
                    cmd.ExecuteNonQuery()
                Next
            End If
            tx.Commit()
            ok = True
        Catch ex As Exception
            If tx IsNot Nothing Then
                Try
                    tx.Rollback()
                Catch
                End Try
            End If
            MessageBox.Show(ex.Message, "Fehler bei UpdateVerweigerte Rechte")
        End Try
        Return ok
    End Function

    Public Function DBUser_UserErlaubteRechte_Update(ByVal RechteErlaubt As Collection, ByVal UserID As Integer) As Boolean
        Dim ok As Boolean = False
        Dim sqlDelete As String = "DELETE FROM tbl_User_User_Erlaubte_Rechte WHERE User_ID = @p1"
        Dim tx As IDbTransaction = Nothing
        Try
            Dim dbtyp As String = gibDatenbanktyp()
            Dim cmd As IDbCommand
            Dim da As IDbDataAdapter
            tx = globaleConnection.BeginTransaction()
            If dbtyp = DBTYP_MYSQL Then
                sqlDelete = sqlDelete.Replace("@", "?")
                cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlDelete)
                cmd.Connection = globaleConnection
                cmd.Transaction = tx
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                da = New MySql.Data.MySqlClient.MySqlDataAdapter
                cmd.ExecuteNonQuery()

                Dim sqlUpdate As String = "INSERT INTO tbl_User_User_Erlaubte_Rechte (User_ID, Rechte_ID) VALUES (@p1,@p2)"
                sqlUpdate = sqlUpdate.Replace("@", "?")
                For Each r As Integer In RechteErlaubt
                    cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlUpdate)
                    cmd.Connection = globaleConnection
                    cmd.Transaction = tx
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p1", UserID))
                    cmd.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("?p2", r))
                    da = New MySql.Data.MySqlClient.MySqlDataAdapter
                    cmd.ExecuteNonQuery()
                Next
            ElseIf dbtyp = DBTYP_OLEDB Then
                cmd = New OleDbCommand(sqlDelete)
                cmd.Connection = globaleConnection
                cmd.Transaction = tx
                cmd.Parameters.Clear()
                cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                da = New OleDbDataAdapter
                cmd.ExecuteNonQuery()

                Dim sqlUpdate As String = "INSERT INTO tbl_User_User_Erlaubte_Rechte (User_ID, Rechte_ID) VALUES (@p1,@p2)"
                For Each r As Integer In RechteErlaubt
                    cmd = New OleDbCommand(sqlUpdate)
                    cmd.Connection = globaleConnection
                    cmd.Transaction = tx
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add(New OleDbParameter("@p1", UserID))
                    cmd.Parameters.Add(New OleDbParameter("@p2", r))
                    da = New OleDbDataAdapter
                    cmd.ExecuteNonQuery()
                Next
            End If
            tx.Commit()
            ok = True
        Catch ex As Exception
            If tx IsNot Nothing Then
                Try
                    tx.Rollback()
                Catch
                End Try
            End If
            MessageBox.Show(ex.Message, "Fehler bei UpdateErlaubteRechte")
        End Try
        Return ok
    End Function

#End Region

End Module
