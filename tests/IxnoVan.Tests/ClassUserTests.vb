Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' Rights of a user against the calendar's test database (DatenbankFixture).
''' </summary>
<Collection("Datenbank")>
Public Class ClassUserTests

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
        ' Kalender.ini is the fixture's, as the DB wizard writes it; then the program's database start.
        Assert.True(CBool(DatenbankFixture.Rufe("ModuleDatenbank", "DBStart", False, "")))

        Dim kennung As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Using con As MySqlConnection = DatenbankFixture.Verbindung()
            con.ChangeDatabase("ixnovan_test")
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
