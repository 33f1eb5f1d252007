' Stand-in for the ADOX COM library (ADO Extensions for DDL and Security), with only what 007_IxnoVan
' calls (DBCheck.vb, Form_DBWizard.vb, Form_SelectDatabase.vb): Catalog.Create(connection string)
' creates the new, empty database file named by the connection string's "Data Source". There is no
' Jet engine here, so the file is empty (0 bytes); an existing file is never overwritten.

Imports System.Data.Common
Imports System.IO

Namespace ADOX

    Public Class Catalog

        Public Sub Create(ByVal ConnectString As String)
            Dim Teile As New DbConnectionStringBuilder()
            Teile.ConnectionString = ConnectString
            Dim Datenquelle As Object = Nothing
            If Not Teile.TryGetValue("Data Source", Datenquelle) OrElse CStr(Datenquelle).Trim() = "" Then
                Throw New ArgumentException("Die Verbindungszeichenfolge nennt keine Data Source.", "ConnectString")
            End If
            ' CreateNew throws IOException when the file already exists.
            Using Neu As New FileStream(CStr(Datenquelle), FileMode.CreateNew)
            End Using
        End Sub

        ''' <summary>Nothing: the stand-in holds no connection, the new file is closed once Create returns.</summary>
        Public ReadOnly Property ActiveConnection() As Object
            Get
                Return Nothing
            End Get
        End Property

    End Class

    Public Class CatalogClass
        Inherits Catalog
    End Class

End Namespace
