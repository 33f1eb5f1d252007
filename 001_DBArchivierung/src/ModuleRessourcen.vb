''' <summary>
''' Keeps a module-wide cache of resources that DBGetAlleRessourcen loads from whichever database is
''' currently active; initRessourcen and updateRessourcen both reload it. Lookups by ID or by name
''' scan the list in order, return the first match or Nothing, and need the cache to be loaded
''' first.
''' </summary>
Module ModuleRessourcen

    Private alleRessourcen As ClassRessourceCollection

    Public Function getAlleRessourcen() As ClassRessourceCollection
        Return alleRessourcen
    End Function

    Public Function getRessourceZuID(ByVal resID As Int32) As ClassRessource
        For i As Int32 = 0 To alleRessourcen.Count - 1
            If resID = alleRessourcen.Item(i).getID Then
                Return alleRessourcen.Item(i)
            End If
        Next
        Return Nothing

    End Function

    Public Function getRessourceZuName(ByVal resName As String) As ClassRessource
        For i As Integer = 0 To alleRessourcen.Count - 1
            If resName = alleRessourcen.Item(i).getName Then
                Return alleRessourcen.Item(i)
            End If
        Next
        Return Nothing
    End Function

    Public Sub initRessourcen()
        alleRessourcen = ModuleDatenbank.DBGetAlleRessourcen
    End Sub

    Public Sub updateRessourcen()
        alleRessourcen = ModuleDatenbank.DBGetAlleRessourcen
    End Sub

End Module
