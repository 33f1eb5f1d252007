' Holds one licence record as a plain property bag that XmlSerializer can write to and read from
' XML elements in the namespace named by the XmlType attribute on the class. Each public property
' reads or writes exactly one private field, with no checks, conversion or side effects, so
' whatever a caller or the serializer sets comes back unchanged. Instances reach callers as the
' Result of AppLicenceGetByLicenceCodeCompletedEventArgs in the web service file. No call order is
' needed: properties can be set in any order, and a field never set keeps its type default.
Imports System
Imports System.Xml.Serialization

Namespace de.ixnovan.online

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors, Serializable allows
    ''' formatter serialization of the private fields, and XmlType fixes the namespace XmlSerializer
    ''' writes and expects for this type; changing that namespace string means XML in the old
    ''' namespace no longer matches.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5473"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.ixnovan.de/")> _
    Public Class Class_AppLicence

        ''' <summary>
        ''' Backing fields start at their type defaults (Integer 0, Boolean False, Single 0, String
        ''' Nothing, Date Date.MinValue, which is midnight on 1 January of year 1), so a newly built
        ''' object reports those values until they are set.
        ''' </summary>
        Private idField As Integer

        Private kD_IDField As Integer

        ''' <summary>
        ''' XmlSerializer leaves out an element for a String field that is Nothing, and a missing
        ''' element reads back as Nothing, so Nothing and an empty string travel differently.
        ''' </summary>
        Private licenceField As String

        Private optionsField As String

        Private produktField As String

        ''' <summary>
        ''' Date is a value type and can't be Nothing, so XmlSerializer always writes this element;
        ''' an unset value goes out as 0001-01-01T00:00:00 rather than being left out.
        ''' </summary>
        Private erstelltAmField As Date

        Private erstelltVonField As Integer

        Private aktiviertAmField As Date

        Private gueltigBisField As Date

        Private versionAktField As String

        Private versionMaxField As String

        Private pCIDField As String

        Private activeField As Boolean

        Private prod_IDField As Integer

        ''' <summary>
        ''' Single keeps about seven significant digits, so 1234.5678 is held as roughly 1234.568;
        ''' changing the type to Double or Decimal also changes the XML schema type the serializer
        ''' emits for this element.
        ''' </summary>
        Private vkField As Single

        Private vKArtField As String

        Private teilVPField As Integer

        Private teilBOField As Integer

        Private teilPPField As Integer

        Private letzteAbrField As Date

        Private letztAbrMField As Integer

        Private testMonateField As Integer

        Private nameField As String

        Private firmaField As String

        Private pLZField As String

        Private ortField As String

        Private emailField As String

        Private statusField As String

        ''' <summary>
        ''' No XmlElement attribute renames anything, so XmlSerializer uses each public read/write
        ''' property name as its element name; renaming a property changes the XML element, and
        ''' existing data under the old name is no longer read into it.
        ''' </summary>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                Me.idField = value
            End Set
        End Property

        Public Property KD_ID() As Integer
            Get
                Return Me.kD_IDField
            End Get
            Set(ByVal value As Integer)
                Me.kD_IDField = value
            End Set
        End Property

        Public Property Licence() As String
            Get
                Return Me.licenceField
            End Get
            Set(ByVal value As String)
                Me.licenceField = value
            End Set
        End Property

        Public Property Options() As String
            Get
                Return Me.optionsField
            End Get
            Set(ByVal value As String)
                Me.optionsField = value
            End Set
        End Property

        Public Property Produkt() As String
            Get
                Return Me.produktField
            End Get
            Set(ByVal value As String)
                Me.produktField = value
            End Set
        End Property

        Public Property ErstelltAm() As Date
            Get
                Return Me.erstelltAmField
            End Get
            Set(ByVal value As Date)
                Me.erstelltAmField = value
            End Set
        End Property

        Public Property ErstelltVon() As Integer
            Get
                Return Me.erstelltVonField
            End Get
            Set(ByVal value As Integer)
                Me.erstelltVonField = value
            End Set
        End Property

        Public Property AktiviertAm() As Date
            Get
                Return Me.aktiviertAmField
            End Get
            Set(ByVal value As Date)
                Me.aktiviertAmField = value
            End Set
        End Property

        ''' <summary>
        ''' Setters don't compare dates, so a GueltigBis earlier than AktiviertAm or ErstelltAm is
        ''' stored exactly as given.
        ''' </summary>
        Public Property GueltigBis() As Date
            Get
                Return Me.gueltigBisField
            End Get
            Set(ByVal value As Date)
                Me.gueltigBisField = value
            End Set
        End Property

        Public Property VersionAkt() As String
            Get
                Return Me.versionAktField
            End Get
            Set(ByVal value As String)
                Me.versionAktField = value
            End Set
        End Property

        Public Property VersionMax() As String
            Get
                Return Me.versionMaxField
            End Get
            Set(ByVal value As String)
                Me.versionMaxField = value
            End Set
        End Property

        Public Property PCID() As String
            Get
                Return Me.pCIDField
            End Get
            Set(ByVal value As String)
                Me.pCIDField = value
            End Set
        End Property

        ''' <summary>
        ''' The lower-case name is the element name as written, and XML names are case-sensitive;
        ''' renaming this to Active would leave an incoming active element unread and the field at
        ''' False.
        ''' </summary>
        Public Property active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set(ByVal value As Boolean)
                Me.activeField = value
            End Set
        End Property

        Public Property Prod_ID() As Integer
            Get
                Return Me.prod_IDField
            End Get
            Set(ByVal value As Integer)
                Me.prod_IDField = value
            End Set
        End Property

        Public Property VK() As Single
            Get
                Return Me.vkField
            End Get
            Set(ByVal value As Single)
                Me.vkField = value
            End Set
        End Property

        Public Property VKArt() As String
            Get
                Return Me.vKArtField
            End Get
            Set(ByVal value As String)
                Me.vKArtField = value
            End Set
        End Property

        ''' <summary>
        ''' Like the other Integer setters, this accepts any Integer, including zero and negative
        ''' numbers, because it writes the field directly with no range check.
        ''' </summary>
        Public Property TeilVP() As Integer
            Get
                Return Me.teilVPField
            End Get
            Set(ByVal value As Integer)
                Me.teilVPField = value
            End Set
        End Property

        Public Property TeilBO() As Integer
            Get
                Return Me.teilBOField
            End Get
            Set(ByVal value As Integer)
                Me.teilBOField = value
            End Set
        End Property

        Public Property TeilPP() As Integer
            Get
                Return Me.teilPPField
            End Get
            Set(ByVal value As Integer)
                Me.teilPPField = value
            End Set
        End Property

        Public Property LetzteAbr() As Date
            Get
                Return Me.letzteAbrField
            End Get
            Set(ByVal value As Date)
                Me.letzteAbrField = value
            End Set
        End Property

        Public Property LetztAbrM() As Integer
            Get
                Return Me.letztAbrMField
            End Get
            Set(ByVal value As Integer)
                Me.letztAbrMField = value
            End Set
        End Property

        ''' <summary>
        ''' The value is not tied to ErstelltAm or GueltigBis here; nothing in this class derives
        ''' one from the others.
        ''' </summary>
        Public Property TestMonate() As Integer
            Get
                Return Me.testMonateField
            End Get
            Set(ByVal value As Integer)
                Me.testMonateField = value
            End Set
        End Property

        ''' <summary>
        ''' Inside this class an unqualified Name refers to this property.
        ''' </summary>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        Public Property Firma() As String
            Get
                Return Me.firmaField
            End Get
            Set(ByVal value As String)
                Me.firmaField = value
            End Set
        End Property

        Public Property PLZ() As String
            Get
                Return Me.pLZField
            End Get
            Set(ByVal value As String)
                Me.pLZField = value
            End Set
        End Property

        Public Property Ort() As String
            Get
                Return Me.ortField
            End Get
            Set(ByVal value As String)
                Me.ortField = value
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

        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As String)
                Me.statusField = value
            End Set
        End Property
    End Class

End Namespace
