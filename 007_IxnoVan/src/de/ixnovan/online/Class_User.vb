' Holds one user record as read/write properties over private fields, laid out for XmlSerializer
' in the namespace given on the class. Each accessor copies the value straight to or from its
' field, so no trimming, formatting or consistency check between fields happens here. A single
' instance is the Result of User_GetCompletedEventArgs, and an array of them is the Result of
' User_GetAllCompletedEventArgs in the web service file.
Imports System
Imports System.Xml.Serialization

Namespace de.ixnovan.online

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5473"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.ixnovan.de/")> _
    Public Class Class_User

        ''' <summary>
        ''' The Integer id fields default to 0, and nothing here checks that a value refers to an
        ''' existing record.
        ''' </summary>
        Private idField As Integer

        Private wK_IDField As Integer

        Private aIS_IDField As Integer

        Private pK_IDField As Integer

        ''' <summary>
        ''' Boolean fields default to False and are always written by XmlSerializer, so an object
        ''' whose flags were never set sends False.
        ''' </summary>
        Private bestaetigtField As Boolean

        Private vornameField As String

        Private nachnameField As String

        Private strField As String

        Private pLZField As String

        Private ortField As String

        Private usernameField As String

        Private passField As String

        Private emailField As String

        Private mobilField As String

        Private werbungField As Boolean

        Private nutzungsbedField As Boolean

        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                Me.idField = value
            End Set
        End Property

        Public Property WK_ID() As Integer
            Get
                Return Me.wK_IDField
            End Get
            Set(ByVal value As Integer)
                Me.wK_IDField = value
            End Set
        End Property

        Public Property AIS_ID() As Integer
            Get
                Return Me.aIS_IDField
            End Get
            Set(ByVal value As Integer)
                Me.aIS_IDField = value
            End Set
        End Property

        Public Property PK_ID() As Integer
            Get
                Return Me.pK_IDField
            End Get
            Set(ByVal value As Integer)
                Me.pK_IDField = value
            End Set
        End Property

        ''' <summary>
        ''' The lower-case property name is the XML element name as written; renaming it changes the
        ''' element that XmlSerializer reads and writes.
        ''' </summary>
        Public Property bestaetigt() As Boolean
            Get
                Return Me.bestaetigtField
            End Get
            Set(ByVal value As Boolean)
                Me.bestaetigtField = value
            End Set
        End Property

        Public Property Vorname() As String
            Get
                Return Me.vornameField
            End Get
            Set(ByVal value As String)
                Me.vornameField = value
            End Set
        End Property

        Public Property Nachname() As String
            Get
                Return Me.nachnameField
            End Get
            Set(ByVal value As String)
                Me.nachnameField = value
            End Set
        End Property

        ''' <summary>
        ''' Inside this class an unqualified Str refers to this property, not the Visual Basic
        ''' number-to-string function, so that function needs to be qualified here.
        ''' </summary>
        Public Property Str() As String
            Get
                Return Me.strField
            End Get
            Set(ByVal value As String)
                Me.strField = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as a String, so a value with leading zeros such as 01234 keeps all five characters
        ''' instead of becoming a number.
        ''' </summary>
        Public Property PLZ() As String
            Get
                Return Me.pLZField
            End Get
            Set(ByVal value As String)
                Me.pLZField = value
            End Set
        End Property

        ''' <summary>
        ''' String setters store the value exactly as passed, including surrounding spaces or
        ''' Nothing; Nothing leaves the element out of the XML.
        ''' </summary>
        Public Property Ort() As String
            Get
                Return Me.ortField
            End Get
            Set(ByVal value As String)
                Me.ortField = value
            End Set
        End Property

        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set(ByVal value As String)
                Me.usernameField = value
            End Set
        End Property

        Public Property Pass() As String
            Get
                Return Me.passField
            End Get
            Set(ByVal value As String)
                Me.passField = value
            End Set
        End Property

        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As String)
                Me.emailField = value
            End Set
        End Property

        Public Property Mobil() As String
            Get
                Return Me.mobilField
            End Get
            Set(ByVal value As String)
                Me.mobilField = value
            End Set
        End Property

        ''' <summary>
        ''' Because a Boolean has no unset state, False here can't be told apart from a value that
        ''' was never assigned.
        ''' </summary>
        Public Property Werbung() As Boolean
            Get
                Return Me.werbungField
            End Get
            Set(ByVal value As Boolean)
                Me.werbungField = value
            End Set
        End Property

        ''' <summary>
        ''' Nothutzungsbed and Werbung are independent; neither setter looks at the other field.
        ''' </summary>
        Public Property Nutzungsbed() As Boolean
            Get
                Return Me.nutzungsbedField
            End Get
            Set(ByVal value As Boolean)
                Me.nutzungsbedField = value
            End Set
        End Property
    End Class

End Namespace
