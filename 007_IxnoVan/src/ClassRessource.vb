''' <summary>
''' Describes a resource: number, name, category and category number, color, time interval, level,
''' order, a primary count and a collection of primary resources. Identity is the number alone:
''' isEqual compares IDs, and ClassRessourceCollection.Add uses it to drop duplicates. ToString
''' returns the name for display.
''' </summary>
Public Class ClassRessource

    ''' <summary>
    ''' isPrimary tests the level against these values. The level starts at 0, which is neither, so
    ''' a new resource is not primary until setLevel is called with PRIMARY.
    ''' </summary>
    Public Const PRIMARY As Integer = 1
    Public Const SECONDARY As Integer = 2

    Private name As String
    Private kategorie As String
    Private farbe As Long
    Private ID As Integer
    Private zeitintervall As Integer
    Private kat_id As Integer

    Private level As Integer
    Private reihenfolge As Integer
    Private anzahlPrimary As Integer
    ''' <summary>
    ''' Each instance gets a fresh empty collection. getPrimaryRessourcen hands out that same
    ''' object, so additions made through it change this resource.
    ''' </summary>
    Private primaryRessourcen As New ClassRessourceCollection

    Public Function getID() As Integer
        getID = ID
    End Function

    Public Sub setID(ByVal newValue As Integer)
        ID = newValue
    End Sub

    Public Function getIntervall() As Integer
        Return Me.zeitintervall
    End Function

    Public Sub setIntervall(ByVal newValue As Integer)
        Me.zeitintervall = newValue
    End Sub

    Public Function getKat_ID() As Integer
        getKat_ID = kat_id
    End Function

    Public Sub setKat_ID(ByVal newValue As Integer)
        kat_id = newValue
    End Sub

    Public Function getFarbe() As Long
        getFarbe = farbe
    End Function

    Public Sub setFarbe(ByVal newValue As Long)
        farbe = newValue
    End Sub

    Public Function getName() As String
        getName = name
    End Function

    Public Function setName(ByVal neuerName As String)
        name = neuerName
    End Function

    Public Function getKategorie() As String
        getKategorie = kategorie
    End Function

    Public Function setKategorie(ByVal neueKategorie As String)
        kategorie = neueKategorie
    End Function

    Public Function getNameKat() As String
        ' Joins name and category with ", ", so "A" and "B" give "A, B". The & operator turns a
        ' missing part into "", which leaves the ", " at one end.
        getNameKat = name & ", " & kategorie
    End Function

    Public Function getLevel() As Integer
        Return Me.level
    End Function

    Public Sub setLevel(ByVal neuerWert As Integer)
        Me.level = neuerWert
    End Sub

    Public Function getReihenfolge() As Integer
        Return Me.reihenfolge
    End Function

    Public Sub setReihenfolge(ByVal neuerWert As Integer)
        Me.reihenfolge = neuerWert
    End Sub

    Public Function getPrimaryRessourcen() As ClassRessourceCollection
        Return Me.primaryRessourcen
    End Function

    Public Sub setPrimaryRessourcen(ByVal neuerWert As ClassRessourceCollection)
        Me.primaryRessourcen = neuerWert
    End Sub

    Public Function getAnzahlPrimary() As Integer
        Return Me.anzahlPrimary
    End Function

    Public Sub setAnzahlPrimary(ByVal neuerWert As Integer)
        Me.anzahlPrimary = neuerWert
    End Sub

    ''' <summary>
    ''' Only IDs count, and names and other fields are ignored, so two unnumbered resources both
    ''' hold 0 and compare equal. The argument must not be Nothing, because its getID is called
    ''' directly.
    ''' </summary>
    Public Function isEqual(ByVal andereRessource As ClassRessource) As Boolean
        If Me.getID = andereRessource.getID Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function isPrimary() As Boolean
        If Me.level = ClassRessource.PRIMARY Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Overrides Function ToString() As String
        Return getName()
    End Function
End Class
