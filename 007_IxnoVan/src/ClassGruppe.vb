''' <summary>
''' Names and numbers a group, and gives each group its own resource collection, which starts empty.
''' ToString returns the name so list controls show it.
''' </summary>
Public Class ClassGruppe

    Private name As String
    Private grp_id As Integer

    Private dieRessourcen As New ClassRessourceCollection

    Public Function getName() As String
        Return name
    End Function

    Public Sub setName(ByVal neuerWert As String)
        name = neuerWert
    End Sub

    Public Function getID() As Integer
        Return grp_id
    End Function

    Public Sub setID(ByVal neuerWert As Integer)
        grp_id = neuerWert
    End Sub

    ''' <summary>
    ''' Returns the stored instance itself, so changes a caller makes through it show up in the
    ''' group.
    ''' </summary>
    Public Function getRessourcenliste() As ClassRessourceCollection
        Return dieRessourcen
    End Function

    Public Sub setRessourcenliste(ByVal neuerWert As ClassRessourceCollection)
        dieRessourcen = neuerWert
    End Sub


    Public Overrides Function ToString() As String
        Return getName()
    End Function
End Class
