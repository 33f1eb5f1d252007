Imports System.Drawing
Imports System.Windows.Forms
Imports SolvaNex
Imports SolvaNex.ModuleAdressbuchPro
Imports System.IO.File
''' <summary>
''' Class_Patient is used as a struct.
''' </summary>
''' <remarks></remarks>
Public Class Class_Patient

#Region "Variablen"
    ''' <summary>
    ''' A plain data holder: every setter stores its value unchanged and nothing is validated or
    ''' checked against other fields. Both IDs start at 0 until they are set, and Pat_IdAIS and
    ''' Pat_IdInt are kept separately, so one does not imply the other.
    ''' </summary>
    Private PatIdAIS As Integer
    Private PatIdInt As Integer
    ''' <summary>
    ''' String fields start as Nothing rather than an empty string, so callers that concatenate or
    ''' compare should allow for Nothing on a patient that was only partly filled.
    ''' </summary>
    Private PatName As String
    Private PatVorname As String
    Private PatTitel As String
    Private PatAnrede As String
    ''' <summary>
    ''' An unset birth date keeps the Date default value (Date.MinValue), which is still a valid
    ''' Date, so it cannot be told apart from a real value by type alone.
    ''' </summary>
    Private PatGeb As Date
    Private PatStr As String
    ''' <summary>
    ''' The postal code is kept as a String, so leading zeros survive; converting it to a number
    ''' would turn "01067" into 1067.
    ''' </summary>
    Private PatPLZ As String
    Private PatOrt As String
#End Region

#Region "Eigenschaften"
    ''' <summary>
    ''' ID für die Verbindung zum Praxis-AIS.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_IdAIS() As Integer
        Get
            Return PatIdAIS
        End Get
        Set(ByVal Value As Integer)
            PatIdAIS = Value
        End Set
    End Property
    ''' <summary>
    ''' ID für den IxnoVan
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_IdInt() As Integer
        Get
            Return PatIdInt

        End Get
        Set(ByVal Value As Integer)
            PatIdInt = Value

        End Set
    End Property
    ''' <summary>
    ''' Der Name des Patienten.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_Name() As String
        Get
            Return PatName
        End Get
        Set(ByVal Value As String)
            PatName = Value
        End Set
    End Property
    ''' <summary>
    ''' Der Vorname des Patienten.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_Vorname() As String
        Get
            Return PatVorname
        End Get
        Set(ByVal Value As String)
            PatVorname = Value
        End Set
    End Property
    ''' <summary>
    ''' Der Titel des Patienten.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_Titel() As String
        Get
            Return PatTitel
        End Get
        Set(ByVal Value As String)
            PatTitel = Value
        End Set
    End Property
    ''' <summary>
    ''' Die Anrede des Patienten.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_Anrede() As String
        Get
            Return PatAnrede
        End Get
        Set(ByVal Value As String)
            PatAnrede = Value
        End Set
    End Property
    ''' <summary>
    ''' Das Geburtsdatum des Patienten.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_Geb() As Date
        Get
            Return PatGeb
        End Get
        Set(ByVal Value As Date)
            PatGeb = Value
        End Set
    End Property
    ''' <summary>
    ''' Die Straße des Patienten.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_Str() As String
        Get
            Return PatStr
        End Get
        Set(ByVal Value As String)
            PatStr = Value
        End Set
    End Property
    ''' <summary>
    ''' Die PLZ des Patienten.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_PLZ() As String
        Get
            Return PatPLZ
        End Get
        Set(ByVal Value As String)
            PatPLZ = Value
        End Set
    End Property
    ''' <summary>
    ''' Der Wohnort des Patienten.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pat_Ort() As String
        Get
            Return PatOrt
        End Get
        Set(ByVal Value As String)
            PatOrt = Value
        End Set
    End Property
#End Region

End Class
