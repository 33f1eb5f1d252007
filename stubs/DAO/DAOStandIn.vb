' Stand-in for the DAO (Data Access Objects) COM library, which needs the Windows Jet engine.
' Only what 001_DBArchivierung's DBErzeugen calls: New DBEngine, Workspaces(0),
' Workspace.CreateDatabase(pfad, locale) and Database.Close. CreateDatabase writes the empty
' database file at the path; the Jet file format and its tables are not written here.
Namespace DAO

    Public Class DBEngine
        ' The default workspace is Workspaces(0).
        Public ReadOnly Workspaces As New List(Of Workspace) From {New Workspace}
    End Class

    Public Class Workspace
        ' The locale string (";LANGID=...;CP=...;COUNTRY=...") only sets Jet's sort order.
        ' An existing file is not overwritten: CreateNew throws an IOException.
        Public Function CreateDatabase(ByVal Name As String, ByVal Locale As String) As Database
            Using datei As New System.IO.FileStream(Name, System.IO.FileMode.CreateNew)
            End Using
            Return New Database(Name)
        End Function
    End Class

    Public Class Database
        Public ReadOnly Name As String

        Public Sub New(ByVal Name As String)
            Me.Name = Name
        End Sub

        ' The file is not held open, so there is nothing to release.
        Public Sub Close()
        End Sub
    End Class

End Namespace
