' Adapter between MySql.Data 6.9.12 and MariaDB 10.10 and later, which serves here as the MySQL server.
' On connecting, MySql.Data reads every collation's Id and character set with SHOW COLLATION; MariaDB lists
' its uca1400 collations with no Id, and calls utf8 "utf8mb3", which MySql.Data 6.9.12 does not know. This
' command interceptor answers SHOW COLLATION with the collations that have an Id, utf8mb3 named utf8.
' It is named in the connection, through the server setting of Kalender.ini (see the README):
'   127.0.0.1;CommandInterceptors=MariaDBCompat.ShowCollation,MariaDBCompat
Imports System.Data
Imports MySql.Data.MySqlClient

Public Class ShowCollation
    Inherits BaseCommandInterceptor

    Public Overrides Function ExecuteReader(ByVal sql As String, ByVal behavior As CommandBehavior, ByRef returnValue As MySqlDataReader) As Boolean
        If sql.Trim().ToUpperInvariant() <> "SHOW COLLATION" Then Return False
        returnValue = New MySqlCommand("SELECT ID AS id, IF(CHARACTER_SET_NAME='utf8mb3','utf8',CHARACTER_SET_NAME) AS charset " &
                                       "FROM information_schema.COLLATIONS WHERE ID IS NOT NULL", ActiveConnection).ExecuteReader(behavior)
        Return True
    End Function
End Class
