''' <summary>
''' Holds all resources loaded from the database in one module field and answers lookups from it.
''' initRessourcen or updateRessourcen must run before any lookup, since both reload the collection
''' and until then it is Nothing.
''' </summary>
Module ModuleRessourcen

    Private alleRessourcen As ClassRessourceCollection
    Public Function getAlleRessourcen() As ClassRessourceCollection
        Return alleRessourcen
    End Function

    Public Function getRessourceZuID(ByVal resID As Int32) As ClassRessource
        Dim i As Int32
        ' Linear search that returns the first match, or Nothing.
        For i = 0 To alleRessourcen.Count - 1
            If resID = alleRessourcen.Item(i).getID Then
                Return alleRessourcen.Item(i)
            End If
        Next
        Return Nothing
    End Function

    Public Function getRessourceZuName(ByVal resName As String) As ClassRessource
        Dim i As Int32
        For i = 0 To alleRessourcen.Count - 1
            If resName = alleRessourcen.Item(i).getName Then
                Return alleRessourcen.Item(i)
            End If
        Next
        Return Nothing
    End Function

    Public Sub initRessourcen()
        alleRessourcen = DBGetAlleRessourcen()
    End Sub

    Public Sub updateRessourcen()
        alleRessourcen = DBGetAlleRessourcen()
    End Sub

End Module
