''' <summary>
''' Plain record for a background entry: validity range, weekday, start and end time, cycle count
''' and kind, color, status, designation, a resource number and RefDat. Dates and times stay
''' strings, and no property parses or validates what it stores. isCore, which reads the status
''' code, is the only logic.
''' </summary>
Public Class ClassHintergrund
    Private proplfdNr As Integer
    ''' <summary>
    ''' Validity bounds are free text; nothing here keeps Gueltig_Von before Gueltig_Bis or checks a
    ''' date format.
    ''' </summary>
    Private propGueltig_Von As String
    Private propGueltig_Bis As String
    Private propWochentag As String
    Private propStartZeit As String
    Private propEndeZeit As String
    ''' <summary>
    ''' Cycle count and cycle kind are set independently, and no pairing between them is enforced
    ''' here.
    ''' </summary>
    Private propAnzZyklus As Integer
    Private propWasZyklus As String
    ''' <summary>
    ''' Color is kept as an integer; nothing here converts it to a Color.
    ''' </summary>
    Private propFarbe As Integer
    Private propStatus As String
    Private propBezeichnung As String
    ''' <summary>
    ''' Refers to a resource by integer number rather than holding a ClassRessource object, so the
    ''' caller must look the resource up.
    ''' </summary>
    Private propRessource As Integer
    Private propRefDat As String

    Public Property LfdNr() As Integer
        Get
            Return proplfdNr
        End Get
        Set(ByVal Value As Integer)
            proplfdNr = Value
        End Set
    End Property
    Public Property Gueltig_Von() As String
        Get
            Return propGueltig_Von
        End Get
        Set(ByVal Value As String)
            propGueltig_Von = Value
        End Set
    End Property
    Public Property Gueltig_Bis() As String
        Get
            Return propGueltig_Bis
        End Get
        Set(ByVal Value As String)
            propGueltig_Bis = Value
        End Set
    End Property


    Public Property Wochentag() As String
        Get
            Return propWochentag
        End Get
        Set(ByVal Value As String)
            propWochentag = Value
        End Set
    End Property
    Public Property StartZeit() As String
        Get
            Return propStartZeit
        End Get
        Set(ByVal Value As String)
            propStartZeit = Value
        End Set
    End Property
    Public Property EndeZeit() As String
        Get
            Return propEndeZeit
        End Get
        Set(ByVal Value As String)
            propEndeZeit = Value
        End Set
    End Property
    Public Property AnzZyklus() As Integer
        Get
            Return propAnzZyklus
        End Get
        Set(ByVal Value As Integer)
            propAnzZyklus = Value
        End Set
    End Property
    Public Property WasZyklus() As String
        Get
            Return propWasZyklus
        End Get
        Set(ByVal Value As String)
            propWasZyklus = Value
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
    Public Property Status() As String
        Get
            Return propStatus
        End Get
        Set(ByVal Value As String)
            propStatus = Value
        End Set
    End Property

    Public Property Bezeichnung() As String
        Get
            Return propBezeichnung
        End Get
        Set(ByVal Value As String)
            propBezeichnung = Value
        End Set
    End Property
    Public Property Ressource() As Integer
        Get
            Return propRessource
        End Get
        Set(ByVal Value As Integer)
            propRessource = Value
        End Set
    End Property
    Public Property RefDat() As String
        Get
            Return propRefDat
        End Get
        Set(ByVal Value As String)
            propRefDat = Value
        End Set
    End Property
    ''' <summary>
    ''' True only when Status equals "kz", and any other code returns False. An unset Status also
    ''' returns False, because VB string equality treats Nothing like "" rather than throwing.
    ''' </summary>
    Public Function isCore() As Boolean
        If propStatus = "kz" Then Return True
        Return False
    End Function
End Class
