Imports System
Imports System.Xml.Serialization

Namespace de.ixnovan.online

    ''' <summary>
    ''' Mapped to the service's XML namespace like the other records. Serializable exposes the
    ''' private field names to field-based serialization as well.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5473"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.ixnovan.de/")> _
    Public Class Class_WebKal

        ''' <summary>
        ''' Missing elements leave 0, False, Date.MinValue or Nothing. Every Boolean below reads
        ''' False both when the service sent False and when it sent nothing.
        ''' </summary>
        Private idField As Integer

        ''' <summary>
        ''' Licence is a plain string stored and returned unchanged. Nothing in this type checks its
        ''' format or relates it to ID or Pass.
        ''' </summary>
        Private licenceField As String

        Private passField As String

        Private angelegtAmField As Date

        Private bestaetigtField As Boolean

        Private letzteMeldField As Date

        ''' <summary>
        ''' Only ID, Pass, ZahlArt, the six strings EmailName to EmailAsrv, SMSerlaubt, AktivUser,
        ''' AktivAdmin and GueltigBis share their exact names with Class_Mandant. These are
        ''' therefore the only elements that line up between the two types.
        ''' </summary>
        Private zahlArtField As Integer

        Private emailRechField As String

        Private ktoNrField As String

        Private ktoBLZField As String

        Private ktoNameField As String

        Private ktoIBANField As String

        Private ktoSWIFTField As String

        Private uRLImpressField As String

        ''' <summary>
        ''' URLLogo, with a capital L, is a different element from URLlogo in Class_Mandant and
        ''' Class_Ressource. Like URLImpress it is a string, not a Uri, so any text is kept as
        ''' received.
        ''' </summary>
        Private uRLLogoField As String

        Private emailNameField As String

        Private emailKontoField As String

        Private emailUserField As String

        Private emailPassField As String

        Private emailEsrvField As String

        Private emailAsrvField As String

        ''' <summary>
        ''' SMSerlaubt and EMailErlaubt are not tied to SMSText, Text_SMSErinnerung or
        ''' Text_EmailErinnerung. A True flag does not ensure that the matching text was sent.
        ''' </summary>
        Private sMSerlaubtField As Boolean

        Private eMailErlaubtField As Boolean

        ''' <summary>
        ''' SMSText, with a capital T, is a different element from Class_Mandant's SMStext, so XML
        ''' written for one type leaves the other's text Nothing.
        ''' </summary>
        Private sMSTextField As String

        Private aktivUserField As Boolean

        ''' <summary>
        ''' AktivUser and AktivAdmin are independent flags, so all four combinations of True and
        ''' False can be stored.
        ''' </summary>
        Private aktivAdminField As Boolean

        Private gueltigBisField As Date

        ''' <summary>
        ''' UserReg is not tied to TextWebForm_RegistrierenErlaubt or
        ''' TextWebForm_RegistrierenVerboten. Both texts can be present whatever its value, and
        ''' nothing here picks between them.
        ''' </summary>
        Private userRegField As Boolean

        ''' <summary>
        ''' LoginFirst is stored with no relation to AktivUser or Pass, and every combination is
        ''' accepted.
        ''' </summary>
        Private loginFirstField As Boolean

        ''' <summary>
        ''' The underscore in each Text_ and TextWebForm_ name is part of the element name, because
        ''' the serializer uses the property name exactly as written.
        ''' </summary>
        Private text_EmailAnmeldungField As String

        Private text_EmailTerminvereinbarungField As String

        Private text_EmailBenutzeranmeldungField As String

        Private text_EmailErinnerungField As String

        Private text_SMSErinnerungField As String

        Private textWebForm_VielenDankField As String

        Private textWebForm_WichtigeDokumenteField As String

        Private textWebForm_FooterField As String

        Private textWebForm_RegistrierenVerbotenField As String

        Private textWebForm_RegistrierenErlaubtField As String

        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                ' Setters in this class assign straight to the backing field with no check or
                ' change notification, so the last value assigned is the one read and serialized.
                Me.idField = value
            End Set
        End Property

        Public Property Licence() As String
            Get
                Return Me.licenceField
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing to Licence clears it, and the serializer then leaves the
                ' element out. An empty string instead writes an empty element.
                Me.licenceField = value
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

        ''' <summary>
        ''' angelegtAm and bestaetigt are lower-case element names here, while Class_Mandant uses
        ''' AngelegtAm and Bestaetigt. XML is case-sensitive, so these are different elements, and
        ''' each spelling must stay as it is.
        ''' </summary>
        Public Property angelegtAm() As Date
            Get
                Return Me.angelegtAmField
            End Get
            Set(ByVal value As Date)
                ' A Date is never Nothing, so angelegtAm, LetzteMeld and GueltigBis are always
                ' written. An unset one goes out as the Date.MinValue timestamp.
                Me.angelegtAmField = value
            End Set
        End Property

        Public Property bestaetigt() As Boolean
            Get
                Return Me.bestaetigtField
            End Get
            Set(ByVal value As Boolean)
                ' A Boolean is always written as true or false. Reading a record that lacks
                ' bestaetigt and serializing it again therefore sends an explicit false for it.
                Me.bestaetigtField = value
            End Set
        End Property

        ''' <summary>
        ''' LetzteMeld is a shorter name than Class_Mandant's LetzteMeldung. The two do not map onto
        ''' each other, so copying between the types needs explicit assignments.
        ''' </summary>
        Public Property LetzteMeld() As Date
            Get
                Return Me.letzteMeldField
            End Get
            Set(ByVal value As Date)
                Me.letzteMeldField = value
            End Set
        End Property

        Public Property ZahlArt() As Integer
            Get
                Return Me.zahlArtField
            End Get
            Set(ByVal value As Integer)
                Me.zahlArtField = value
            End Set
        End Property

        ''' <summary>
        ''' EmailRech, KtoNr to KtoSWIFT and URLImpress hold the same kinds of value as
        ''' Class_Mandant's EmailRechnung, Konto properties and URLimpressum. Their names differ,
        ''' though, so XML written for one type does not fill the other.
        ''' </summary>
        Public Property EmailRech() As String
            Get
                Return Me.emailRechField
            End Get
            Set(ByVal value As String)
                Me.emailRechField = value
            End Set
        End Property

        Public Property KtoNr() As String
            Get
                Return Me.ktoNrField
            End Get
            Set(ByVal value As String)
                Me.ktoNrField = value
            End Set
        End Property

        Public Property KtoBLZ() As String
            Get
                Return Me.ktoBLZField
            End Get
            Set(ByVal value As String)
                Me.ktoBLZField = value
            End Set
        End Property

        Public Property KtoName() As String
            Get
                Return Me.ktoNameField
            End Get
            Set(ByVal value As String)
                Me.ktoNameField = value
            End Set
        End Property

        Public Property KtoIBAN() As String
            Get
                Return Me.ktoIBANField
            End Get
            Set(ByVal value As String)
                Me.ktoIBANField = value
            End Set
        End Property

        Public Property KtoSWIFT() As String
            Get
                Return Me.ktoSWIFTField
            End Get
            Set(ByVal value As String)
                Me.ktoSWIFTField = value
            End Set
        End Property

        Public Property URLImpress() As String
            Get
                Return Me.uRLImpressField
            End Get
            Set(ByVal value As String)
                Me.uRLImpressField = value
            End Set
        End Property

        Public Property URLLogo() As String
            Get
                Return Me.uRLLogoField
            End Get
            Set(ByVal value As String)
                Me.uRLLogoField = value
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
        ''' EmailPass is an ordinary public string property and is written into the XML like every
        ''' other member.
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

        ''' <summary>
        ''' The capital M in EMailErlaubt is part of the element name. It differs from
        ''' Class_Mandant's EmailErlaubt and must not be aligned with it.
        ''' </summary>
        Public Property EMailErlaubt() As Boolean
            Get
                Return Me.eMailErlaubtField
            End Get
            Set(ByVal value As Boolean)
                Me.eMailErlaubtField = value
            End Set
        End Property

        Public Property SMSText() As String
            Get
                Return Me.sMSTextField
            End Get
            Set(ByVal value As String)
                Me.sMSTextField = value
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
        ''' GueltigBis reads as Date.MinValue when absent, so date comparisons treat such a record
        ''' as long past.
        ''' </summary>
        Public Property GueltigBis() As Date
            Get
                Return Me.gueltigBisField
            End Get
            Set(ByVal value As Date)
                ' The setter does not convert between local time and UTC. The stored Kind decides
                ' whether the written text carries an offset, and comparisons with Today use the
                ' value as given.
                Me.gueltigBisField = value
            End Set
        End Property

        ''' <summary>
        ''' UserReg and LoginFirst read False when the element is missing, so False here does not
        ''' prove the service sent False.
        ''' </summary>
        Public Property UserReg() As Boolean
            Get
                Return Me.userRegField
            End Get
            Set(ByVal value As Boolean)
                Me.userRegField = value
            End Set
        End Property

        Public Property LoginFirst() As Boolean
            Get
                Return Me.loginFirstField
            End Get
            Set(ByVal value As Boolean)
                Me.loginFirstField = value
            End Set
        End Property

        ''' <summary>
        ''' The Text_ and TextWebForm_ strings pass through exactly as received. Each one is Nothing
        ''' when the service sends no element for it.
        ''' </summary>
        Public Property Text_EmailAnmeldung() As String
            Get
                Return Me.text_EmailAnmeldungField
            End Get
            Set(ByVal value As String)
                Me.text_EmailAnmeldungField = value
            End Set
        End Property

        Public Property Text_EmailTerminvereinbarung() As String
            Get
                Return Me.text_EmailTerminvereinbarungField
            End Get
            Set(ByVal value As String)
                Me.text_EmailTerminvereinbarungField = value
            End Set
        End Property

        Public Property Text_EmailBenutzeranmeldung() As String
            Get
                Return Me.text_EmailBenutzeranmeldungField
            End Get
            Set(ByVal value As String)
                Me.text_EmailBenutzeranmeldungField = value
            End Set
        End Property

        Public Property Text_EmailErinnerung() As String
            Get
                Return Me.text_EmailErinnerungField
            End Get
            Set(ByVal value As String)
                Me.text_EmailErinnerungField = value
            End Set
        End Property

        Public Property Text_SMSErinnerung() As String
            Get
                Return Me.text_SMSErinnerungField
            End Get
            Set(ByVal value As String)
                Me.text_SMSErinnerungField = value
            End Set
        End Property

        ''' <summary>
        ''' These strings are held as given, so line breaks and markup inside them are kept. The
        ''' serializer escapes characters such as &amp;lt; and &amp;amp; when writing and restores
        ''' them when reading.
        ''' </summary>
        Public Property TextWebForm_VielenDank() As String
            Get
                Return Me.textWebForm_VielenDankField
            End Get
            Set(ByVal value As String)
                Me.textWebForm_VielenDankField = value
            End Set
        End Property

        Public Property TextWebForm_WichtigeDokumente() As String
            Get
                Return Me.textWebForm_WichtigeDokumenteField
            End Get
            Set(ByVal value As String)
                Me.textWebForm_WichtigeDokumenteField = value
            End Set
        End Property

        Public Property TextWebForm_Footer() As String
            Get
                Return Me.textWebForm_FooterField
            End Get
            Set(ByVal value As String)
                Me.textWebForm_FooterField = value
            End Set
        End Property

        Public Property TextWebForm_RegistrierenVerboten() As String
            Get
                Return Me.textWebForm_RegistrierenVerbotenField
            End Get
            Set(ByVal value As String)
                Me.textWebForm_RegistrierenVerbotenField = value
            End Set
        End Property

        Public Property TextWebForm_RegistrierenErlaubt() As String
            Get
                Return Me.textWebForm_RegistrierenErlaubtField
            End Get
            Set(ByVal value As String)
                ' TextWebForm_RegistrierenErlaubt is the last element. Adding members after it
                ' appends new elements, and reordering the properties can change the element order
                ' the serializer writes.
                Me.textWebForm_RegistrierenErlaubtField = value
            End Set
        End Property
    End Class

End Namespace
