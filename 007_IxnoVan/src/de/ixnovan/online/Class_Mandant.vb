Imports System
Imports System.Xml.Serialization

Namespace de.ixnovan.online

    ''' <summary>
    ''' Same mapping rules as the other records: the namespace must match the service, and
    ''' Serializable exposes the private field names to field-based serialization.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5473"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.ixnovan.de/")> _
    Public Class Class_Mandant

        ''' <summary>
        ''' Missing elements leave 0, False, Date.MinValue or Nothing. A False in Bestaetigt,
        ''' SMSerlaubt, EmailErlaubt, AktivUser or AktivAdmin can therefore also mean the service
        ''' sent no value at all.
        ''' </summary>
        Private idField As Integer

        ''' <summary>
        ''' Pass is held exactly as assigned. The setter does not trim, encode or check it, and the
        ''' getter hands back the same string, so whatever form the service uses passes through
        ''' unchanged in both directions.
        ''' </summary>
        Private passField As String

        ''' <summary>
        ''' PartnerID is an Integer with no lookup or check behind it. A value of 0 stands both for
        ''' an element the service left out and for one it sent as 0, and negative numbers are
        ''' stored as well.
        ''' </summary>
        Private partnerIDField As Integer

        ''' <summary>
        ''' A Date can never be Nothing, so AngelegtAm, LetzteMeldung and GueltigBis are always
        ''' written when the object is serialized. An unset one goes out as the Date.MinValue
        ''' timestamp rather than being left out.
        ''' </summary>
        Private angelegtAmField As Date

        Private bestaetigtField As Boolean

        Private letzteMeldungField As Date

        ''' <summary>
        ''' Name1 to Ort are plain strings. The serializer leaves out an element whose string is
        ''' Nothing but writes an empty element for an empty string, so the two cases stay distinct
        ''' in the XML.
        ''' </summary>
        Private name1Field As String

        Private name2Field As String

        Private name3Field As String

        Private strField As String

        ''' <summary>
        ''' PLZ is a String rather than a number, so text such as 0815 keeps its leading zero, where
        ''' an Integer would hold 815. Letters and spaces are accepted too.
        ''' </summary>
        Private pLZField As String

        Private ortField As String

        Private rgName1Field As String

        Private rgName2Field As String

        Private rgName3Field As String

        Private rgStrField As String

        Private rgPLZField As String

        Private rgOrtField As String

        Private zahlArtField As Integer

        ''' <summary>
        ''' EmailRechnung is stored on its own. No member here derives it from EmailKonto or
        ''' EmailUser, and its format is not checked, so an empty or malformed address is kept as
        ''' received.
        ''' </summary>
        Private emailRechnungField As String

        Private kontoNrField As String

        Private kontoBLZField As String

        ''' <summary>
        ''' KontoName is a free string with no link to Name1 or rgName1. Nothing here fills it from
        ''' either address block when it is empty.
        ''' </summary>
        Private kontoNameField As String

        Private kontoIBANField As String

        Private kontoSWIFTField As String

        ''' <summary>
        ''' URLimpressum and URLlogo are kept as strings, not as Uri objects, so relative, empty or
        ''' malformed text is accepted and returned unchanged.
        ''' </summary>
        Private uRLimpressumField As String

        Private uRLlogoField As String

        ''' <summary>
        ''' The six strings EmailName to EmailAsrv are independent. None is required, and any of
        ''' them may be Nothing while the others are set, so code reading them must handle each one
        ''' separately.
        ''' </summary>
        Private emailNameField As String

        Private emailKontoField As String

        Private emailUserField As String

        Private emailPassField As String

        Private emailEsrvField As String

        Private emailAsrvField As String

        ''' <summary>
        ''' SMSerlaubt and EmailErlaubt are separate from SMStext and the mail strings. A True flag
        ''' does not ensure that the matching text or settings were sent, and a False flag does not
        ''' clear them.
        ''' </summary>
        Private sMSerlaubtField As Boolean

        Private emailErlaubtField As Boolean

        Private sMStextField As String

        ''' <summary>
        ''' AktivUser and AktivAdmin are independent flags with no rule tying them together, so all
        ''' four combinations of True and False can be stored and serialized.
        ''' </summary>
        Private aktivUserField As Boolean

        Private aktivAdminField As Boolean

        Private gueltigBisField As Date

        ''' <summary>
        ''' Property names double as element names, including their exact case. Keep the lower-case
        ''' rg prefix below as it is.
        ''' </summary>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                ' Every setter in this class assigns straight to its backing field with no range
                ' check, conversion or change notification, so the last value assigned is the one
                ' read and serialized.
                Me.idField = value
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

        Public Property PartnerID() As Integer
            Get
                Return Me.partnerIDField
            End Get
            Set(ByVal value As Integer)
                Me.partnerIDField = value
            End Set
        End Property

        Public Property AngelegtAm() As Date
            Get
                Return Me.angelegtAmField
            End Get
            Set(ByVal value As Date)
                Me.angelegtAmField = value
            End Set
        End Property

        Public Property Bestaetigt() As Boolean
            Get
                Return Me.bestaetigtField
            End Get
            Set(ByVal value As Boolean)
                ' A Boolean is always written, as true or false. Reading a record with no
                ' Bestaetigt element and serializing it again therefore turns the absent value
                ' into an explicit false, and the other flags behave the same way.
                Me.bestaetigtField = value
            End Set
        End Property

        Public Property LetzteMeldung() As Date
            Get
                Return Me.letzteMeldungField
            End Get
            Set(ByVal value As Date)
                ' The setter stores LetzteMeldung without comparing it to AngelegtAm, so a value
                ' earlier than AngelegtAm is accepted as given.
                Me.letzteMeldungField = value
            End Set
        End Property

        Public Property Name1() As String
            Get
                Return Me.name1Field
            End Get
            Set(ByVal value As String)
                Me.name1Field = value
            End Set
        End Property

        Public Property Name2() As String
            Get
                Return Me.name2Field
            End Get
            Set(ByVal value As String)
                Me.name2Field = value
            End Set
        End Property

        Public Property Name3() As String
            Get
                Return Me.name3Field
            End Get
            Set(ByVal value As String)
                Me.name3Field = value
            End Set
        End Property

        ''' <summary>
        ''' Inside this class an unqualified Str refers to this property, not to VB's Str conversion
        ''' function.
        ''' </summary>
        Public Property Str() As String
            Get
                Return Me.strField
            End Get
            Set(ByVal value As String)
                Me.strField = value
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

        ''' <summary>
        ''' The rg properties form a second address block beside Name1 to Ort. They are separate
        ''' elements, and nothing here fills one block from the other when it is empty.
        ''' </summary>
        Public Property rgName1() As String
            Get
                Return Me.rgName1Field
            End Get
            Set(ByVal value As String)
                Me.rgName1Field = value
            End Set
        End Property

        Public Property rgName2() As String
            Get
                Return Me.rgName2Field
            End Get
            Set(ByVal value As String)
                Me.rgName2Field = value
            End Set
        End Property

        Public Property rgName3() As String
            Get
                Return Me.rgName3Field
            End Get
            Set(ByVal value As String)
                Me.rgName3Field = value
            End Set
        End Property

        Public Property rgStr() As String
            Get
                Return Me.rgStrField
            End Get
            Set(ByVal value As String)
                Me.rgStrField = value
            End Set
        End Property

        Public Property rgPLZ() As String
            Get
                Return Me.rgPLZField
            End Get
            Set(ByVal value As String)
                Me.rgPLZField = value
            End Set
        End Property

        Public Property rgOrt() As String
            Get
                Return Me.rgOrtField
            End Get
            Set(ByVal value As String)
                Me.rgOrtField = value
            End Set
        End Property

        ''' <summary>
        ''' ZahlArt is a plain Integer with no enum behind it. Any value the service sends passes
        ''' through unchecked, and a missing element reads as 0.
        ''' </summary>
        Public Property ZahlArt() As Integer
            Get
                Return Me.zahlArtField
            End Get
            Set(ByVal value As Integer)
                Me.zahlArtField = value
            End Set
        End Property

        Public Property EmailRechnung() As String
            Get
                Return Me.emailRechnungField
            End Get
            Set(ByVal value As String)
                Me.emailRechnungField = value
            End Set
        End Property

        ''' <summary>
        ''' KontoNr, KontoBLZ, KontoIBAN and KontoSWIFT are independent strings. Nothing here keeps
        ''' them consistent with each other or checks their format.
        ''' </summary>
        Public Property KontoNr() As String
            Get
                Return Me.kontoNrField
            End Get
            Set(ByVal value As String)
                Me.kontoNrField = value
            End Set
        End Property

        Public Property KontoBLZ() As String
            Get
                Return Me.kontoBLZField
            End Get
            Set(ByVal value As String)
                Me.kontoBLZField = value
            End Set
        End Property

        Public Property KontoName() As String
            Get
                Return Me.kontoNameField
            End Get
            Set(ByVal value As String)
                Me.kontoNameField = value
            End Set
        End Property

        Public Property KontoIBAN() As String
            Get
                Return Me.kontoIBANField
            End Get
            Set(ByVal value As String)
                Me.kontoIBANField = value
            End Set
        End Property

        Public Property KontoSWIFT() As String
            Get
                Return Me.kontoSWIFTField
            End Get
            Set(ByVal value As String)
                Me.kontoSWIFTField = value
            End Set
        End Property

        Public Property URLimpressum() As String
            Get
                Return Me.uRLimpressumField
            End Get
            Set(ByVal value As String)
                Me.uRLimpressumField = value
            End Set
        End Property

        Public Property URLlogo() As String
            Get
                Return Me.uRLlogoField
            End Get
            Set(ByVal value As String)
                Me.uRLlogoField = value
            End Set
        End Property

        Public Property EmailName() As String
            Get
                Return Me.emailNameField
            End Get
            Set(ByVal value As String)
                Me.emailNameField = value
            End Set
        End Property

        Public Property EmailKonto() As String
            Get
                Return Me.emailKontoField
            End Get
            Set(ByVal value As String)
                Me.emailKontoField = value
            End Set
        End Property

        Public Property EmailUser() As String
            Get
                Return Me.emailUserField
            End Get
            Set(ByVal value As String)
                Me.emailUserField = value
            End Set
        End Property

        ''' <summary>
        ''' EmailPass is an ordinary public string property, so it is written into the XML wherever
        ''' the object is serialized, like every other member.
        ''' </summary>
        Public Property EmailPass() As String
            Get
                Return Me.emailPassField
            End Get
            Set(ByVal value As String)
                Me.emailPassField = value
            End Set
        End Property

        Public Property EmailEsrv() As String
            Get
                Return Me.emailEsrvField
            End Get
            Set(ByVal value As String)
                Me.emailEsrvField = value
            End Set
        End Property

        Public Property EmailAsrv() As String
            Get
                Return Me.emailAsrvField
            End Get
            Set(ByVal value As String)
                Me.emailAsrvField = value
            End Set
        End Property

        Public Property SMSerlaubt() As Boolean
            Get
                Return Me.sMSerlaubtField
            End Get
            Set(ByVal value As Boolean)
                Me.sMSerlaubtField = value
            End Set
        End Property

        Public Property EmailErlaubt() As Boolean
            Get
                Return Me.emailErlaubtField
            End Get
            Set(ByVal value As Boolean)
                Me.emailErlaubtField = value
            End Set
        End Property

        Public Property SMStext() As String
            Get
                ' SMStext is one string with no length limit enforced here. Whatever length the
                ' service sends is kept and written back unchanged.
                Return Me.sMStextField
            End Get
            Set(ByVal value As String)
                Me.sMStextField = value
            End Set
        End Property

        Public Property AktivUser() As Boolean
            Get
                Return Me.aktivUserField
            End Get
            Set(ByVal value As Boolean)
                Me.aktivUserField = value
            End Set
        End Property

        Public Property AktivAdmin() As Boolean
            Get
                Return Me.aktivAdminField
            End Get
            Set(ByVal value As Boolean)
                Me.aktivAdminField = value
            End Set
        End Property

        ''' <summary>
        ''' A missing GueltigBis reads as Date.MinValue, so a test such as GueltigBis &lt; Today is
        ''' true for a record sent without this element.
        ''' </summary>
        Public Property GueltigBis() As Date
            Get
                Return Me.gueltigBisField
            End Get
            Set(ByVal value As Date)
                ' The Date is stored with whatever Kind it carries, and nothing here converts
                ' between local time and UTC. Depending on that Kind, the serializer's text for
                ' the value carries an offset or none.
                Me.gueltigBisField = value
            End Set
        End Property
    End Class

End Namespace
