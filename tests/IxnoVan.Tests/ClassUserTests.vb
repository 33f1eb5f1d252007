Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' Rights of a user against the calendar's test database (DatenbankFixture).
''' </summary>
<Collection("Datenbank")>
Public Class ClassUserTests

    Private Const Server As String = "127.0.0.1;CommandInterceptors=MariaDBCompat.ShowCollation,MariaDBCompat"

    Private Shared Function Umgebung(ByVal name As String, ByVal vorgabe As String) As String
        Dim wert As String = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(wert), vorgabe, wert)
    End Function

    ' ModuleGlobal, ModuleINI und ModuleDatenbank sind Friend, daher über Reflection.
    Private Shared Function Rufe(ByVal modul As String, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = GetType(IxnoVan.ClassUser).Assembly.GetType("IxnoVan." & modul, True)
        Return t.GetMethod(methode).Invoke(Nothing, args)
    End Function

    Private Shared Function Sql(ByVal con As MySqlConnection, ByVal text As String, ByVal ParamArray werte() As Object) As Integer
        Using cmd As New MySqlCommand(text, con)
            For i As Integer = 0 To werte.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, werte(i))
            Next
            cmd.ExecuteNonQuery()
            Return CInt(cmd.LastInsertedId)
        End Using
    End Function

    <Fact>
    Public Sub GruppenrechtGiltNurWennEsDemUserNichtVerweigertIst()
        Dim dbUser As String = Umgebung("IXNOVAN_TEST_DB_USER", "ixnovan")
        Dim dbPass As String = Umgebung("IXNOVAN_TEST_DB_PASS", "ixnovan")

        ' Kalender.ini wie der DB-Assistent sie schreibt, dann der Datenbankstart des Programms.
        Dim ini As String = CStr(Rufe("ModuleGlobal", "getAppPath")) & "Kalender.ini"
        Dim werte(,) As String = {{"Datenbank/Typ", "MYSQL"}, {"Datenbank/MYSQL/Datasource", Server},
                                  {"Datenbank/MYSQL/Port", "3306"}, {"Datenbank/MYSQL/Database", "ixnovan_test"},
                                  {"Datenbank/MYSQL/User", dbUser}, {"Datenbank/MYSQL/Password", dbPass}}
        For i As Integer = 0 To werte.GetLength(0) - 1
            Rufe("ModuleINI", "setDBSetting", ini, werte(i, 0), werte(i, 1))
        Next
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))

        Dim kennung As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Using con As New MySqlConnection("server=" & Server & ";port=3306;database=ixnovan_test;user id=" & dbUser & ";password=" & dbPass)
            con.Open()
            Dim userId As Integer = Sql(con, "INSERT INTO tbl_user_user_name (UserName, Pass, Vorname, Nachname) VALUES (@p0, 'geheim', 'Test', 'Test')", "u" & kennung)
            Dim gruppeId As Integer = Sql(con, "INSERT INTO tbl_user_gruppen (Name) VALUES (@p0)", "g" & kennung)
            Dim erlaubt As Integer = Sql(con, "INSERT INTO tbl_user_rechte (Bez, BezCode) VALUES (@p0, 9001)", "Erlaubt " & kennung)
            Dim verweigert As Integer = Sql(con, "INSERT INTO tbl_user_rechte (Bez, BezCode) VALUES (@p0, 9002)", "Verweigert " & kennung)
            Try
                Sql(con, "INSERT INTO tbl_user_gruppe_user (Gruppen_ID, User_ID) VALUES (@p0, @p1)", gruppeId, userId)
                Sql(con, "INSERT INTO tbl_user_gruppe_erlaubte_rechte (Gruppen_ID, Rechte_ID) VALUES (@p0, @p1), (@p0, @p2)", gruppeId, erlaubt, verweigert)
                Sql(con, "INSERT INTO tbl_user_user_verweigerte_rechte (User_ID, Rechte_ID) VALUES (@p0, @p1)", userId, verweigert)

                Dim benutzer As New IxnoVan.ClassUser
                Assert.False(benutzer.Anmelden("u" & kennung, "falsch"))
                Assert.True(benutzer.Anmelden("u" & kennung, "geheim"))
                Assert.True(benutzer.IstBerechtigt("Erlaubt " & kennung))
                Assert.False(benutzer.IstBerechtigt("Verweigert " & kennung))
            Finally
                Sql(con, "DELETE FROM tbl_user_user_verweigerte_rechte WHERE User_ID = @p0", userId)
                Sql(con, "DELETE FROM tbl_user_gruppe_erlaubte_rechte WHERE Gruppen_ID = @p0", gruppeId)
                Sql(con, "DELETE FROM tbl_user_gruppe_user WHERE Gruppen_ID = @p0", gruppeId)
                Sql(con, "DELETE FROM tbl_user_rechte WHERE Rechte_ID IN (@p0, @p1)", erlaubt, verweigert)
                Sql(con, "DELETE FROM tbl_user_gruppen WHERE Gruppen_ID = @p0", gruppeId)
                Sql(con, "DELETE FROM tbl_user_user_name WHERE User_ID = @p0", userId)
            End Try
        End Using
    End Sub

End Class
