' Stand-in for JRO (Microsoft Jet and Replication Objects), the Jet engine's compactor, which is
' Windows only. CompactDatabase writes the target database file from the source file, so that
' DBReorganisation's job runs through; the file is copied, not compacted.
Namespace JRO

    Public Interface JetEngine
        Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
    End Interface

    Public Class JetEngineClass
        Implements JetEngine

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String) Implements JetEngine.CompactDatabase
            Dim ziel As String = DataSource(Destconnection)
            ' As with Jet, the target must not exist yet.
            If System.IO.File.Exists(ziel) Then Throw New System.IO.IOException("Database already exists: " & ziel)
            System.IO.File.Copy(DataSource(SourceConnection), ziel)
        End Sub

        Private Shared Function DataSource(ByVal connection As String) As String
            Dim builder As New System.Data.Common.DbConnectionStringBuilder()
            builder.ConnectionString = connection
            Return CStr(builder("Data Source"))
        End Function
    End Class

End Namespace
