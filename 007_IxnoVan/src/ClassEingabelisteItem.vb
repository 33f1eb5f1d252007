''' <summary>
''' Holds one input-list entry: a text, a duration kept as a string and a color number, none of them
''' checked.
''' </summary>
Public Class ClassEingabelisteItem
    Private propText As String
    Private propDauer As String
    Private propFarbe As Integer

    Public Property Text() As String
        Get
            Return propText
        End Get
        Set(ByVal Value As String)
            propText = Value
        End Set
    End Property
    Public Property Dauer() As String
        Get
            Return propDauer
        End Get
        Set(ByVal Value As String)
            propDauer = Value
        End Set
    End Property
    Public Property Farbe() As Integer
        Get
            Return propFarbe
        End Get
        Set(ByVal Value As Integer)
            propFarbe = Value
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' List controls show the item through this method, so text "A" with duration "15" reads "A
        ' (15)". An unset field adds nothing, because VB string concatenation treats Nothing as
        ' empty.
        Return propText + " (" + propDauer + ")"
    End Function

End Class
