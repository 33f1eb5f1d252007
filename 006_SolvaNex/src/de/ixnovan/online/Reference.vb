' Holds the data shapes exchanged with an XML web service, plus the argument objects that report
' finished asynchronous calls to it. The Class_ types are mutable property bags. XmlSerializer
' reads their public properties to build outgoing elements and sets them again when it reads
' replies. Nothing in them validates, converts or links one object to another. Each type whose
' name ends in CompletedEventArgs is built inside this assembly from the raw results array of one
' call, together with any error, cancel flag and user state. Its Result property rethrows a
' failure before casting the first array element to the declared type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace de.ixnovan.online

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://online.ixnovan.de/")>  _
    Public Class Class_Mandant

        ''' <summary>
        ''' Every public property of Class_Mandant reads and writes exactly one private field, with
        ''' no checks, conversions or change events, so any value assigned is the value serialized.
        ''' XmlSerializer uses the public properties, while the Serializable attribute lets runtime
        ''' formatters copy these private fields directly. A fresh instance starts with Integer
        ''' fields at 0, Boolean fields False, Date fields at Date.MinValue and String fields
        ''' Nothing. The class-level DebuggerStepThrough attribute makes the debugger step over all
        ''' of these accessors.
        ''' </summary>
        Private iDField As Integer

        ''' <summary>
        ''' Stored exactly as the caller sets it. Nothing in this class trims, hashes, compares or
        ''' clears it, and it is serialized as ordinary text along with the other strings.
        ''' </summary>
        Private passField As String

        ''' <summary>
        ''' A plain Integer with no link to any other object in this file. An unset value and an
        ''' explicit 0 produce the same serialized element.
        ''' </summary>
        Private partnerIDField As Integer

        ''' <summary>
        ''' Date is a value type and the class offers no Specified flag, so the serializer writes
        ''' this element every time. If it is never assigned, it goes out as Date.MinValue instead
        ''' of being left out.
        ''' </summary>
        Private angelegtAmField As Date

        ''' <summary>
        ''' Boolean fields are serialized every time as well, so the receiving side cannot tell a
        ''' flag that was never touched from one set to False.
        ''' </summary>
        Private bestaetigtField As Boolean

        ''' <summary>
        ''' Like AngelegtAm, this is held as a plain Date. Nothing in the class keeps it later than
        ''' AngelegtAm or relates the two in any way.
        ''' </summary>
        Private letzteMeldungField As Date

        ''' <summary>
        ''' A String field left at Nothing is omitted from the serialized element list, while an
        ''' empty string is written as an empty element. The two cases therefore reach the receiver
        ''' differently, for example a missing Name2 versus a blank Name2.
        ''' </summary>
        Private name1Field As String

        Private name2Field As String

        Private name3Field As String

        Private strField As String

        Private pLZField As String

        Private ortField As String

        ''' <summary>
        ''' The rg-prefixed fields repeat the Name1 through Ort group one for one. No code here
        ''' copies one group into the other, so each group must be filled separately or its strings
        ''' stay Nothing and are omitted.
        ''' </summary>
        Private rgName1Field As String

        Private rgName2Field As String

        Private rgName3Field As String

        Private rgStrField As String

        Private rgPLZField As String

        Private rgOrtField As String

        ''' <summary>
        ''' An Integer with no range or enum check. Any value, including negatives, is stored and
        ''' sent unchanged, and 0 doubles as the default.
        ''' </summary>
        Private zahlArtField As Integer

        Private emailRechnungField As String

        ''' <summary>
        ''' The account strings are separate fields with no cross-checking. For example, KontoIBAN
        ''' may be set while KontoNr and KontoBLZ stay Nothing, and only the IBAN element is then
        ''' written.
        ''' </summary>
        Private kontoNrField As String

        Private kontoBLZField As String

        Private kontoNameField As String

        Private kontoIBANField As String

        Private kontoSWIFTField As String

        ''' <summary>
        ''' Kept as raw strings. Nothing here parses them as URIs, so a malformed value is accepted
        ''' and serialized as given.
        ''' </summary>
        Private uRLimpressumField As String

        Private uRLlogoField As String

        Private emailNameField As String

        Private emailKontoField As String

        Private emailUserField As String

        ''' <summary>
        ''' Like Pass, held and serialized as plain text, and the class does nothing else with it.
        ''' </summary>
        Private emailPassField As String

        Private emailEsrvField As String

        Private emailAsrvField As String

        ''' <summary>
        ''' SMSerlaubt and EmailErlaubt are independent flags. Nothing in this class ties either
        ''' flag to SMStext or to the email account strings being filled.
        ''' </summary>
        Private sMSerlaubtField As Boolean

        Private emailErlaubtField As Boolean

        Private sMStextField As String

        ''' <summary>
        ''' AktivUser and AktivAdmin are separate Booleans. Both start False, and nothing here
        ''' requires one to follow the other.
        ''' </summary>
        Private aktivUserField As Boolean

        Private aktivAdminField As Boolean

        ''' <summary>
        ''' A Date that nothing in this class compares with the current time or with AngelegtAm. If
        ''' it is never set, it is sent as Date.MinValue.
        ''' </summary>
        Private gueltigBisField As Date

        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' The serializer names the element after this property and matches incoming
                ' elements by exact, case-sensitive name. Renaming ID therefore changes the
                ' message format, not just the code.
                Return Me.iDField
            End Get
            Set(ByVal value As Integer)
                ' No validation happens here: 0, negative values and duplicates across instances
                ' are all stored as given.
                Me.iDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Pass() As String
            Get
                Return Me.passField
            End Get
            Set(ByVal value As String)
                Me.passField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PartnerID() As Integer
            Get
                Return Me.partnerIDField
            End Get
            Set(ByVal value As Integer)
                Me.partnerIDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property AngelegtAm() As Date
            Get
                Return Me.angelegtAmField
            End Get
            Set(ByVal value As Date)
                Me.angelegtAmField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Bestaetigt() As Boolean
            Get
                Return Me.bestaetigtField
            End Get
            Set(ByVal value As Boolean)
                Me.bestaetigtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property LetzteMeldung() As Date
            Get
                Return Me.letzteMeldungField
            End Get
            Set(ByVal value As Date)
                Me.letzteMeldungField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Name1() As String
            Get
                Return Me.name1Field
            End Get
            Set(ByVal value As String)
                Me.name1Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property Name2() As String
            Get
                Return Me.name2Field
            End Get
            Set(ByVal value As String)
                Me.name2Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property Name3() As String
            Get
                Return Me.name3Field
            End Get
            Set(ByVal value As String)
                Me.name3Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property Str() As String
            Get
                ' Str is also the name of a Visual Basic runtime function. Inside this class an
                ' unqualified Str refers to this property, so numeric formatting here needs the
                ' qualified Microsoft.VisualBasic.Conversion.Str.
                Return Me.strField
            End Get
            Set(ByVal value As String)
                Me.strField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PLZ() As String
            Get
                Return Me.pLZField
            End Get
            Set(ByVal value As String)
                Me.pLZField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Ort() As String
            Get
                Return Me.ortField
            End Get
            Set(ByVal value As String)
                Me.ortField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rgName1() As String
            Get
                Return Me.rgName1Field
            End Get
            Set(ByVal value As String)
                Me.rgName1Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property rgName2() As String
            Get
                Return Me.rgName2Field
            End Get
            Set(ByVal value As String)
                Me.rgName2Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property rgName3() As String
            Get
                Return Me.rgName3Field
            End Get
            Set(ByVal value As String)
                Me.rgName3Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property rgStr() As String
            Get
                Return Me.rgStrField
            End Get
            Set(ByVal value As String)
                Me.rgStrField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rgPLZ() As String
            Get
                Return Me.rgPLZField
            End Get
            Set(ByVal value As String)
                Me.rgPLZField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rgOrt() As String
            Get
                Return Me.rgOrtField
            End Get
            Set(ByVal value As String)
                Me.rgOrtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ZahlArt() As Integer
            Get
                ' Returns the stored Integer as is. Because the setter accepts any value, callers
                ' that branch on ZahlArt must handle values they do not expect.
                Return Me.zahlArtField
            End Get
            Set(ByVal value As Integer)
                Me.zahlArtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailRechnung() As String
            Get
                Return Me.emailRechnungField
            End Get
            Set(ByVal value As String)
                Me.emailRechnungField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KontoNr() As String
            Get
                Return Me.kontoNrField
            End Get
            Set(ByVal value As String)
                Me.kontoNrField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KontoBLZ() As String
            Get
                Return Me.kontoBLZField
            End Get
            Set(ByVal value As String)
                Me.kontoBLZField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KontoName() As String
            Get
                Return Me.kontoNameField
            End Get
            Set(ByVal value As String)
                Me.kontoNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KontoIBAN() As String
            Get
                Return Me.kontoIBANField
            End Get
            Set(ByVal value As String)
                Me.kontoIBANField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KontoSWIFT() As String
            Get
                Return Me.kontoSWIFTField
            End Get
            Set(ByVal value As String)
                Me.kontoSWIFTField = value
            End Set
        End Property

        '''<remarks/>
        Public Property URLimpressum() As String
            Get
                Return Me.uRLimpressumField
            End Get
            Set(ByVal value As String)
                Me.uRLimpressumField = value
            End Set
        End Property

        '''<remarks/>
        Public Property URLlogo() As String
            Get
                Return Me.uRLlogoField
            End Get
            Set(ByVal value As String)
                Me.uRLlogoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailName() As String
            Get
                Return Me.emailNameField
            End Get
            Set(ByVal value As String)
                Me.emailNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailKonto() As String
            Get
                Return Me.emailKontoField
            End Get
            Set(ByVal value As String)
                Me.emailKontoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailUser() As String
            Get
                Return Me.emailUserField
            End Get
            Set(ByVal value As String)
                Me.emailUserField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailPass() As String
            Get
                Return Me.emailPassField
            End Get
            Set(ByVal value As String)
                Me.emailPassField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailEsrv() As String
            Get
                Return Me.emailEsrvField
            End Get
            Set(ByVal value As String)
                Me.emailEsrvField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailAsrv() As String
            Get
                Return Me.emailAsrvField
            End Get
            Set(ByVal value As String)
                Me.emailAsrvField = value
            End Set
        End Property

        '''<remarks/>
        Public Property SMSerlaubt() As Boolean
            Get
                Return Me.sMSerlaubtField
            End Get
            Set(ByVal value As Boolean)
                Me.sMSerlaubtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailErlaubt() As Boolean
            Get
                Return Me.emailErlaubtField
            End Get
            Set(ByVal value As Boolean)
                Me.emailErlaubtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property SMStext() As String
            Get
                Return Me.sMStextField
            End Get
            Set(ByVal value As String)
                Me.sMStextField = value
            End Set
        End Property

        '''<remarks/>
        Public Property AktivUser() As Boolean
            Get
                Return Me.aktivUserField
            End Get
            Set(ByVal value As Boolean)
                Me.aktivUserField = value
            End Set
        End Property

        '''<remarks/>
        Public Property AktivAdmin() As Boolean
            Get
                Return Me.aktivAdminField
            End Get
            Set(ByVal value As Boolean)
                Me.aktivAdminField = value
            End Set
        End Property

        '''<remarks/>
        Public Property GueltigBis() As Date
            Get
                Return Me.gueltigBisField
            End Get
            Set(ByVal value As Date)
                Me.gueltigBisField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://online.ixnovan.de/")>  _
    Public Class Class_Ressource

        ''' <summary>
        ''' Class_Ressource follows the same pattern as the other Class_ types: each property reads
        ''' and writes one private field with no logic. Its integer keys and descriptive strings
        ''' carry no behaviour of their own. A new instance has 0 in its three Integer fields and
        ''' Nothing in its eight String fields, so only the integers appear in a serialized message
        ''' until strings are assigned.
        ''' </summary>
        Private iDField As Integer

        ''' <summary>
        ''' WebKalID and KalRessID are plain Integers. No Class_WebKal instance is held, and nothing
        ''' checks that a matching ID exists anywhere.
        ''' </summary>
        Private webKalIDField As Integer

        Private kalRessIDField As Integer

        ''' <summary>
        ''' Name and Text are free strings without length limits. Nothing leaves the element out,
        ''' and an empty string sends an empty element.
        ''' </summary>
        Private nameField As String

        Private textField As String

        ''' <summary>
        ''' Art is a String here, while similar fields on other types in this file are Integers.
        ''' Comparisons against it are string comparisons, so "01" and "1" count as different
        ''' values.
        ''' </summary>
        Private artField As String

        Private uRLlogoField As String

        ''' <summary>
        ''' DokURL with DokBez and DokSURL with DokSBez form two pairs of strings that are set
        ''' independently. A URL without its Bez, or a Bez without its URL, is accepted and
        ''' serialized as it stands.
        ''' </summary>
        Private dokURLField As String

        Private dokBezField As String

        Private dokSURLField As String

        Private dokSBezField As String

        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.iDField
            End Get
            Set(ByVal value As Integer)
                Me.iDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property WebKalID() As Integer
            Get
                Return Me.webKalIDField
            End Get
            Set(ByVal value As Integer)
                Me.webKalIDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KalRessID() As Integer
            Get
                Return Me.kalRessIDField
            End Get
            Set(ByVal value As Integer)
                Me.kalRessIDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Name() As String
            Get
                ' Name as a property name is common in the framework, but here it is only the
                ' backing-field accessor. Its element name in messages is exactly Name.
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set(ByVal value As String)
                Me.textField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Art() As String
            Get
                Return Me.artField
            End Get
            Set(ByVal value As String)
                Me.artField = value
            End Set
        End Property

        '''<remarks/>
        Public Property URLlogo() As String
            Get
                Return Me.uRLlogoField
            End Get
            Set(ByVal value As String)
                Me.uRLlogoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DokURL() As String
            Get
                Return Me.dokURLField
            End Get
            Set(ByVal value As String)
                Me.dokURLField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DokBez() As String
            Get
                Return Me.dokBezField
            End Get
            Set(ByVal value As String)
                Me.dokBezField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DokSURL() As String
            Get
                Return Me.dokSURLField
            End Get
            Set(ByVal value As String)
                Me.dokSURLField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DokSBez() As String
            Get
                Return Me.dokSBezField
            End Get
            Set(ByVal value As String)
                Me.dokSBezField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://online.ixnovan.de/")>  _
    Public Class Class_User

        ''' <summary>
        ''' Class_User is a plain carrier for one record: four Integer keys, one flag, personal
        ''' strings, login strings and two consent-style Booleans. No property validates or
        ''' cross-checks another, so a record with an empty Username or an unmatched Pass is sent as
        ''' is. Unset Integer keys go out as 0 and unset Booleans as False, because value types are
        ''' serialized every time.
        ''' </summary>
        Private iDField As Integer

        ''' <summary>
        ''' WK_ID, AIS_ID and PK_ID are independent Integers with default 0. The class neither keeps
        ''' them in step nor checks them against ID.
        ''' </summary>
        Private wK_IDField As Integer

        Private aIS_IDField As Integer

        Private pK_IDField As Integer

        ''' <summary>
        ''' This backing field is reached through the lower-case property bestaetigt, so its element
        ''' name differs in case from the Bestaetigt element of Class_Mandant.
        ''' </summary>
        Private bestaetigtField As Boolean

        Private vornameField As String

        Private nachnameField As String

        Private strField As String

        Private pLZField As String

        Private ortField As String

        ''' <summary>
        ''' Username and Pass are plain strings. Nothing here trims whitespace or compares them, and
        ''' any value set is sent unchanged.
        ''' </summary>
        Private usernameField As String

        Private passField As String

        ''' <summary>
        ''' Email and Mobil are stored without format checks. For example, a value without an at
        ''' sign is still accepted.
        ''' </summary>
        Private emailField As String

        Private mobilField As String

        ''' <summary>
        ''' Werbung and Nutzungsbed start False and are serialized every time. A new Class_User
        ''' therefore reports both as False unless a caller sets them.
        ''' </summary>
        Private werbungField As Boolean

        Private nutzungsbedField As Boolean

        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.iDField
            End Get
            Set(ByVal value As Integer)
                Me.iDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property WK_ID() As Integer
            Get
                Return Me.wK_IDField
            End Get
            Set(ByVal value As Integer)
                Me.wK_IDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property AIS_ID() As Integer
            Get
                Return Me.aIS_IDField
            End Get
            Set(ByVal value As Integer)
                Me.aIS_IDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PK_ID() As Integer
            Get
                Return Me.pK_IDField
            End Get
            Set(ByVal value As Integer)
                Me.pK_IDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property bestaetigt() As Boolean
            Get
                ' The lower-case spelling is part of the element name. Matching against a
                ' Bestaetigt element from another type would fail because the serializer compares
                ' names case-sensitively.
                Return Me.bestaetigtField
            End Get
            Set(ByVal value As Boolean)
                Me.bestaetigtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Vorname() As String
            Get
                Return Me.vornameField
            End Get
            Set(ByVal value As String)
                Me.vornameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Nachname() As String
            Get
                Return Me.nachnameField
            End Get
            Set(ByVal value As String)
                Me.nachnameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Str() As String
            Get
                Return Me.strField
            End Get
            Set(ByVal value As String)
                Me.strField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PLZ() As String
            Get
                Return Me.pLZField
            End Get
            Set(ByVal value As String)
                Me.pLZField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Ort() As String
            Get
                Return Me.ortField
            End Get
            Set(ByVal value As String)
                Me.ortField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Username() As String
            Get
                Return Me.usernameField
            End Get
            Set(ByVal value As String)
                Me.usernameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Pass() As String
            Get
                Return Me.passField
            End Get
            Set(ByVal value As String)
                Me.passField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As String)
                Me.emailField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Mobil() As String
            Get
                Return Me.mobilField
            End Get
            Set(ByVal value As String)
                Me.mobilField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Werbung() As Boolean
            Get
                Return Me.werbungField
            End Get
            Set(ByVal value As Boolean)
                Me.werbungField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Nutzungsbed() As Boolean
            Get
                Return Me.nutzungsbedField
            End Get
            Set(ByVal value As Boolean)
                Me.nutzungsbedField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://online.ixnovan.de/")>  _
    Public Class Class_WebKal

        ''' <summary>
        ''' Class_WebKal carries many of the same kinds of values as Class_Mandant, but under
        ''' different member names, for example KtoNr versus KontoNr, EmailRech versus
        ''' EmailRechnung, URLImpress versus URLimpressum, LetzteMeld versus LetzteMeldung,
        ''' EMailErlaubt versus EmailErlaubt and SMSText versus SMStext. Element names follow
        ''' property names, so the two types cannot stand in for each other on the wire, and any
        ''' copying between them must map every pair by hand. It also adds eight free-text fields
        ''' that Class_Mandant lacks.
        ''' </summary>
        Private iDField As Integer

        ''' <summary>
        ''' A String that nothing in this class checks. Class_AppLicence has a Licence property of
        ''' the same name and type, but the two types are unrelated and share no state.
        ''' </summary>
        Private licenceField As String

        ''' <summary>
        ''' Pass and EmailPass are held and serialized as plain text, exactly as assigned.
        ''' </summary>
        Private passField As String

        ''' <summary>
        ''' Backed by the lower-case property angelegtAm, whose element name therefore differs in
        ''' case from AngelegtAm in Class_Mandant.
        ''' </summary>
        Private angelegtAmField As Date

        Private bestaetigtField As Boolean

        Private letzteMeldField As Date

        ''' <summary>
        ''' An Integer accepted without a range check. It defaults to 0, which is also sent when the
        ''' value is never set.
        ''' </summary>
        Private zahlArtField As Integer

        Private emailRechField As String

        ''' <summary>
        ''' Like the Konto fields of Class_Mandant, the Kto strings are independent. Filling KtoIBAN
        ''' does not require or fill KtoNr, KtoBLZ or KtoSWIFT.
        ''' </summary>
        Private ktoNrField As String

        Private ktoBLZField As String

        Private ktoNameField As String

        Private ktoIBANField As String

        Private ktoSWIFTField As String

        Private uRLImpressField As String

        Private uRLLogoField As String

        Private emailNameField As String

        Private emailKontoField As String

        Private emailUserField As String

        Private emailPassField As String

        Private emailEsrvField As String

        Private emailAsrvField As String

        ''' <summary>
        ''' SMSerlaubt and EMailErlaubt are independent Booleans that start False. Nothing here ties
        ''' them to SMSText or to the Text_ message strings.
        ''' </summary>
        Private sMSerlaubtField As Boolean

        Private eMailErlaubtField As Boolean

        Private sMSTextField As String

        Private aktivUserField As Boolean

        Private aktivAdminField As Boolean

        ''' <summary>
        ''' Held as a plain Date. If it is never assigned, it is serialized as Date.MinValue, and
        ''' nothing in this class compares it with any other date.
        ''' </summary>
        Private gueltigBisField As Date

        ''' <summary>
        ''' Eight free-text strings start here, five named Text_ and three TextWebForm_. Each one
        ''' left at Nothing is omitted from the message, and none has a length limit or any
        ''' placeholder handling in this class.
        ''' </summary>
        Private text_EmailAnmeldungField As String

        Private text_EmailTerminvereinbarungField As String

        Private text_EmailBenutzeranmeldungField As String

        Private text_EmailErinnerungField As String

        ''' <summary>
        ''' Kept apart from SMSText above. Setting either string leaves the other unchanged.
        ''' </summary>
        Private text_SMSErinnerungField As String

        Private textWebForm_VielenDankField As String

        Private textWebForm_WichtigeDokumenteField As String

        Private textWebForm_FooterField As String

        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.iDField
            End Get
            Set(ByVal value As Integer)
                Me.iDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Licence() As String
            Get
                Return Me.licenceField
            End Get
            Set(ByVal value As String)
                Me.licenceField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Pass() As String
            Get
                Return Me.passField
            End Get
            Set(ByVal value As String)
                Me.passField = value
            End Set
        End Property

        '''<remarks/>
        Public Property angelegtAm() As Date
            Get
                ' The lower-case angelegtAm is part of the message format. Renaming it to match
                ' Class_Mandant would change the element this type expects.
                Return Me.angelegtAmField
            End Get
            Set(ByVal value As Date)
                Me.angelegtAmField = value
            End Set
        End Property

        '''<remarks/>
        Public Property bestaetigt() As Boolean
            Get
                Return Me.bestaetigtField
            End Get
            Set(ByVal value As Boolean)
                Me.bestaetigtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property LetzteMeld() As Date
            Get
                Return Me.letzteMeldField
            End Get
            Set(ByVal value As Date)
                Me.letzteMeldField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ZahlArt() As Integer
            Get
                Return Me.zahlArtField
            End Get
            Set(ByVal value As Integer)
                Me.zahlArtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailRech() As String
            Get
                Return Me.emailRechField
            End Get
            Set(ByVal value As String)
                Me.emailRechField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KtoNr() As String
            Get
                Return Me.ktoNrField
            End Get
            Set(ByVal value As String)
                Me.ktoNrField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KtoBLZ() As String
            Get
                Return Me.ktoBLZField
            End Get
            Set(ByVal value As String)
                Me.ktoBLZField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KtoName() As String
            Get
                Return Me.ktoNameField
            End Get
            Set(ByVal value As String)
                Me.ktoNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KtoIBAN() As String
            Get
                Return Me.ktoIBANField
            End Get
            Set(ByVal value As String)
                Me.ktoIBANField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KtoSWIFT() As String
            Get
                Return Me.ktoSWIFTField
            End Get
            Set(ByVal value As String)
                Me.ktoSWIFTField = value
            End Set
        End Property

        '''<remarks/>
        Public Property URLImpress() As String
            Get
                Return Me.uRLImpressField
            End Get
            Set(ByVal value As String)
                Me.uRLImpressField = value
            End Set
        End Property

        '''<remarks/>
        Public Property URLLogo() As String
            Get
                Return Me.uRLLogoField
            End Get
            Set(ByVal value As String)
                Me.uRLLogoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailName() As String
            Get
                Return Me.emailNameField
            End Get
            Set(ByVal value As String)
                Me.emailNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailKonto() As String
            Get
                Return Me.emailKontoField
            End Get
            Set(ByVal value As String)
                Me.emailKontoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailUser() As String
            Get
                Return Me.emailUserField
            End Get
            Set(ByVal value As String)
                Me.emailUserField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailPass() As String
            Get
                Return Me.emailPassField
            End Get
            Set(ByVal value As String)
                Me.emailPassField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailEsrv() As String
            Get
                Return Me.emailEsrvField
            End Get
            Set(ByVal value As String)
                Me.emailEsrvField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EmailAsrv() As String
            Get
                Return Me.emailAsrvField
            End Get
            Set(ByVal value As String)
                Me.emailAsrvField = value
            End Set
        End Property

        '''<remarks/>
        Public Property SMSerlaubt() As Boolean
            Get
                Return Me.sMSerlaubtField
            End Get
            Set(ByVal value As Boolean)
                Me.sMSerlaubtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EMailErlaubt() As Boolean
            Get
                ' The capital M in EMailErlaubt makes this element name differ from EmailErlaubt
                ' in Class_Mandant, so the serializer treats them as unrelated members.
                Return Me.eMailErlaubtField
            End Get
            Set(ByVal value As Boolean)
                Me.eMailErlaubtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property SMSText() As String
            Get
                Return Me.sMSTextField
            End Get
            Set(ByVal value As String)
                Me.sMSTextField = value
            End Set
        End Property

        '''<remarks/>
        Public Property AktivUser() As Boolean
            Get
                Return Me.aktivUserField
            End Get
            Set(ByVal value As Boolean)
                Me.aktivUserField = value
            End Set
        End Property

        '''<remarks/>
        Public Property AktivAdmin() As Boolean
            Get
                Return Me.aktivAdminField
            End Get
            Set(ByVal value As Boolean)
                Me.aktivAdminField = value
            End Set
        End Property

        '''<remarks/>
        Public Property GueltigBis() As Date
            Get
                Return Me.gueltigBisField
            End Get
            Set(ByVal value As Date)
                Me.gueltigBisField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Text_EmailAnmeldung() As String
            Get
                Return Me.text_EmailAnmeldungField
            End Get
            Set(ByVal value As String)
                Me.text_EmailAnmeldungField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Text_EmailTerminvereinbarung() As String
            Get
                Return Me.text_EmailTerminvereinbarungField
            End Get
            Set(ByVal value As String)
                Me.text_EmailTerminvereinbarungField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Text_EmailBenutzeranmeldung() As String
            Get
                Return Me.text_EmailBenutzeranmeldungField
            End Get
            Set(ByVal value As String)
                Me.text_EmailBenutzeranmeldungField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Text_EmailErinnerung() As String
            Get
                Return Me.text_EmailErinnerungField
            End Get
            Set(ByVal value As String)
                Me.text_EmailErinnerungField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Text_SMSErinnerung() As String
            Get
                Return Me.text_SMSErinnerungField
            End Get
            Set(ByVal value As String)
                Me.text_SMSErinnerungField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TextWebForm_VielenDank() As String
            Get
                Return Me.textWebForm_VielenDankField
            End Get
            Set(ByVal value As String)
                Me.textWebForm_VielenDankField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TextWebForm_WichtigeDokumente() As String
            Get
                Return Me.textWebForm_WichtigeDokumenteField
            End Get
            Set(ByVal value As String)
                Me.textWebForm_WichtigeDokumenteField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TextWebForm_Footer() As String
            Get
                Return Me.textWebForm_FooterField
            End Get
            Set(ByVal value As String)
                Me.textWebForm_FooterField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://online.ixnovan.de/")>  _
    Public Class Class_Termin

        ''' <summary>
        ''' Class_Termin holds one entry: the owning WebKalID and RessourceID, a start Date, an
        ''' Integer Len, text, two string patient-style keys, two Integer statuses and a Reserviert
        ''' date. The class computes nothing from these. An end time is not derived, and the two
        ''' status values are not kept in step. A new instance has DateBegin and Reserviert at
        ''' Date.MinValue, which are serialized that way unless set.
        ''' </summary>
        Private iDField As Integer

        ''' <summary>
        ''' WebKalID and RessourceID are bare Integers. Nothing here checks that they match a
        ''' Class_WebKal.ID or a Class_Ressource.ID.
        ''' </summary>
        Private webKalIDField As Integer

        Private ressourceIDField As Integer

        ''' <summary>
        ''' A full Date with no paired end value. Any length has to be read from Len by the caller.
        ''' </summary>
        Private dateBeginField As Date

        ''' <summary>
        ''' An Integer that is never combined with DateBegin in this class and is not checked
        ''' against 0 or negative values.
        ''' </summary>
        Private lenField As Integer

        Private textField As String

        ''' <summary>
        ''' Unlike the Integer keys above, PatIDweb and PatIDais are strings, so leading zeros and
        ''' other characters survive. For example, "007" stays "007", whereas as an Integer it would
        ''' become 7.
        ''' </summary>
        Private patIDwebField As String

        Private patIDaisField As String

        ''' <summary>
        ''' StatusWeb and StatusAis are separate Integers that default to 0. Changing one does not
        ''' change the other.
        ''' </summary>
        Private statusWebField As Integer

        Private statusAisField As Integer

        ''' <summary>
        ''' Stays Date.MinValue until set, and is then serialized whether or not a reservation was
        ''' ever made.
        ''' </summary>
        Private reserviertField As Date

        '''<remarks/>
        Public Property id() As Integer
            Get
                ' This property is spelled id while its field is iDField. The element name follows
                ' the property, so it is id in lower case, unlike ID on the other types in this
                ' file.
                Return Me.iDField
            End Get
            Set(ByVal value As Integer)
                Me.iDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property WebKalID() As Integer
            Get
                Return Me.webKalIDField
            End Get
            Set(ByVal value As Integer)
                Me.webKalIDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property RessourceID() As Integer
            Get
                Return Me.ressourceIDField
            End Get
            Set(ByVal value As Integer)
                Me.ressourceIDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property DateBegin() As Date
            Get
                Return Me.dateBeginField
            End Get
            Set(ByVal value As Date)
                Me.dateBeginField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Len() As Integer
            Get
                ' Inside Class_Termin an unqualified Len resolves to this property, which hides
                ' the Visual Basic Len function. Measuring a string here needs Strings.Len or the
                ' String's Length property.
                Return Me.lenField
            End Get
            Set(ByVal value As Integer)
                Me.lenField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set(ByVal value As String)
                Me.textField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PatIDweb() As String
            Get
                Return Me.patIDwebField
            End Get
            Set(ByVal value As String)
                Me.patIDwebField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PatIDais() As String
            Get
                Return Me.patIDaisField
            End Get
            Set(ByVal value As String)
                Me.patIDaisField = value
            End Set
        End Property

        '''<remarks/>
        Public Property StatusWeb() As Integer
            Get
                Return Me.statusWebField
            End Get
            Set(ByVal value As Integer)
                Me.statusWebField = value
            End Set
        End Property

        '''<remarks/>
        Public Property StatusAis() As Integer
            Get
                Return Me.statusAisField
            End Get
            Set(ByVal value As Integer)
                Me.statusAisField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Reserviert() As Date
            Get
                Return Me.reserviertField
            End Get
            Set(ByVal value As Date)
                Me.reserviertField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://online.ixnovan.de/")>  _
    Public Class Class_AppLicence

        ''' <summary>
        ''' Class_AppLicence is a flat record of keys, dates, strings, counters and one Single. It
        ''' has the same property-per-field layout as the other Class_ types and no logic. Dates
        ''' such as AktiviertAm and GueltigBis keep no ordering between them, and status is a String
        ''' here, not an Integer as in Class_Termin. A reply that leaves out a String element leaves
        ''' that property Nothing, so readers should expect Nothing for Options, PCID and the other
        ''' strings.
        ''' </summary>
        Private iDField As Integer

        ''' <summary>
        ''' KD_ID, ErstelltVon and Prod_ID are plain Integers that default to 0, with no link to
        ''' other objects in this file.
        ''' </summary>
        Private kD_IDField As Integer

        Private licenceField As String

        ''' <summary>
        ''' Options is held as one String and is not parsed or split anywhere in this class.
        ''' </summary>
        Private optionsField As String

        Private produktField As String

        ''' <summary>
        ''' ErstelltAm, AktiviertAm and GueltigBis are independent Dates. Each one that is never set
        ''' goes out as Date.MinValue, and nothing here keeps them in order.
        ''' </summary>
        Private erstelltAmField As Date

        Private erstelltVonField As Integer

        Private aktiviertAmField As Date

        Private gueltigBisField As Date

        ''' <summary>
        ''' VersionAkt and VersionMax are strings, so a plain ordinal comparison puts "1.10" before
        ''' "1.9" because '1' sorts before '9'. Parsing them into System.Version first compares them
        ''' part by part instead.
        ''' </summary>
        Private versionAktField As String

        Private versionMaxField As String

        Private pCIDField As String

        ''' <summary>
        ''' Reached through the lower-case property active, so the element is named active, not
        ''' Active.
        ''' </summary>
        Private activeField As Boolean

        Private prod_IDField As Integer

        ''' <summary>
        ''' Stored as Single, which keeps about seven significant digits. For example, 123456.78 is
        ''' held as 123456.78125, because at that size adjacent Single values are 1/128 apart.
        ''' </summary>
        Private vkField As Single

        Private vKArtField As String

        ''' <summary>
        ''' TeilVP, TeilBO and TeilPP are independent Integers. No sum or limit across them is
        ''' enforced here.
        ''' </summary>
        Private teilVPField As Integer

        Private teilBOField As Integer

        Private teilPPField As Integer

        ''' <summary>
        ''' LetzteAbr is a Date and LetztAbrM a separate Integer. Nothing in this class derives
        ''' either from the other.
        ''' </summary>
        Private letzteAbrField As Date

        Private letztAbrMField As Integer

        ''' <summary>
        ''' An Integer with no lower bound check. 0 is both the default and a value that is
        ''' serialized.
        ''' </summary>
        Private testMonateField As Integer

        Private nameField As String

        Private firmaField As String

        Private pLZField As String

        Private ortField As String

        Private emailField As String

        ''' <summary>
        ''' Status is a free String here. Comparisons against it depend on exact text, including
        ''' case.
        ''' </summary>
        Private statusField As String

        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.iDField
            End Get
            Set(ByVal value As Integer)
                Me.iDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property KD_ID() As Integer
            Get
                Return Me.kD_IDField
            End Get
            Set(ByVal value As Integer)
                Me.kD_IDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Licence() As String
            Get
                Return Me.licenceField
            End Get
            Set(ByVal value As String)
                Me.licenceField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Options() As String
            Get
                Return Me.optionsField
            End Get
            Set(ByVal value As String)
                Me.optionsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Produkt() As String
            Get
                Return Me.produktField
            End Get
            Set(ByVal value As String)
                Me.produktField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ErstelltAm() As Date
            Get
                Return Me.erstelltAmField
            End Get
            Set(ByVal value As Date)
                Me.erstelltAmField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ErstelltVon() As Integer
            Get
                Return Me.erstelltVonField
            End Get
            Set(ByVal value As Integer)
                Me.erstelltVonField = value
            End Set
        End Property

        '''<remarks/>
        Public Property AktiviertAm() As Date
            Get
                Return Me.aktiviertAmField
            End Get
            Set(ByVal value As Date)
                Me.aktiviertAmField = value
            End Set
        End Property

        '''<remarks/>
        Public Property GueltigBis() As Date
            Get
                Return Me.gueltigBisField
            End Get
            Set(ByVal value As Date)
                Me.gueltigBisField = value
            End Set
        End Property

        '''<remarks/>
        Public Property VersionAkt() As String
            Get
                Return Me.versionAktField
            End Get
            Set(ByVal value As String)
                Me.versionAktField = value
            End Set
        End Property

        '''<remarks/>
        Public Property VersionMax() As String
            Get
                Return Me.versionMaxField
            End Get
            Set(ByVal value As String)
                Me.versionMaxField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PCID() As String
            Get
                Return Me.pCIDField
            End Get
            Set(ByVal value As String)
                Me.pCIDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property active() As Boolean
            Get
                Return Me.activeField
            End Get
            Set(ByVal value As Boolean)
                Me.activeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Prod_ID() As Integer
            Get
                Return Me.prod_IDField
            End Get
            Set(ByVal value As Integer)
                Me.prod_IDField = value
            End Set
        End Property

        '''<remarks/>
        Public Property VK() As Single
            Get
                Return Me.vkField
            End Get
            Set(ByVal value As Single)
                Me.vkField = value
            End Set
        End Property

        '''<remarks/>
        Public Property VKArt() As String
            Get
                Return Me.vKArtField
            End Get
            Set(ByVal value As String)
                Me.vKArtField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TeilVP() As Integer
            Get
                Return Me.teilVPField
            End Get
            Set(ByVal value As Integer)
                Me.teilVPField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TeilBO() As Integer
            Get
                Return Me.teilBOField
            End Get
            Set(ByVal value As Integer)
                Me.teilBOField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TeilPP() As Integer
            Get
                Return Me.teilPPField
            End Get
            Set(ByVal value As Integer)
                Me.teilPPField = value
            End Set
        End Property

        '''<remarks/>
        Public Property LetzteAbr() As Date
            Get
                Return Me.letzteAbrField
            End Get
            Set(ByVal value As Date)
                Me.letzteAbrField = value
            End Set
        End Property

        '''<remarks/>
        Public Property LetztAbrM() As Integer
            Get
                Return Me.letztAbrMField
            End Get
            Set(ByVal value As Integer)
                Me.letztAbrMField = value
            End Set
        End Property

        '''<remarks/>
        Public Property TestMonate() As Integer
            Get
                Return Me.testMonateField
            End Get
            Set(ByVal value As Integer)
                Me.testMonateField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Firma() As String
            Get
                Return Me.firmaField
            End Get
            Set(ByVal value As String)
                Me.firmaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property PLZ() As String
            Get
                Return Me.pLZField
            End Get
            Set(ByVal value As String)
                Me.pLZField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Ort() As String
            Get
                Return Me.ortField
            End Get
            Set(ByVal value As String)
                Me.ortField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set(ByVal value As String)
                Me.emailField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As String)
                Me.statusField = value
            End Set
        End Property

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Licence_GetCodeAsPartnerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The raw results array from one asynchronous call. Only element 0 is read, so the array
        ''' must have at least one element when Result is accessed.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend means only code in this assembly can create the object. MyBase.New stores the
        ''' exception, the cancel flag and the user state, which the base class exposes as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor must run first, because RaiseExceptionIfNecessary later reads
            ' the Error and Cancelled values it stores.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference itself. Result reads it fresh on every access.
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, and an InvalidOperationException when it was cancelled. A
                ' completion handler should check Error and Cancelled before reading Result, or
                ' the read itself throws.
                Me.RaiseExceptionIfNecessary()
                ' CType to String on an Object is a reference conversion, so a Nothing element
                ' returns Nothing. A Nothing array instead fails with a NullReferenceException
                ' before the cast.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LicenceGetOptionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Same construction as the other completed-argument types: the base class gets the error,
        ''' cancel flag and state, and this class keeps the results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result on a failed or cancelled call throws here, so the cast below only
                ' runs on a successful completion.
                Me.RaiseExceptionIfNecessary()
                ' Returns the first element as a String. Any further elements of the array are
                ' ignored.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LicenceIsAvailableCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the call's raw outputs. Element 0 is boxed before Result unboxes it.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws for an error or cancellation before any unboxing is attempted.
                Me.RaiseExceptionIfNecessary()
                ' CType to Boolean from Object goes through the Visual Basic conversion rules. A
                ' Nothing element becomes False instead of throwing, and a boxed String such as
                ' "True" would also convert.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LicenceIsValidCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Builds the argument object for one completed call. The cancelled flag passed here
        ''' decides whether reading Result throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' The check makes a failed call surface as an exception, not as a default False
                ' value.
                Me.RaiseExceptionIfNecessary()
                ' Unboxes element 0 with Visual Basic conversion, so a missing value reads as
                ' False, the same as a real False from the service.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LicenceIsActiveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Receives the outputs, error and state of one call. Nothing is computed until Result is
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' If Error is set, this throws a TargetInvocationException wrapping it. Callers
                ' that want the original exception read InnerException.
                Me.RaiseExceptionIfNecessary()
                ' Element 0 is converted to Boolean under Visual Basic rules, so Nothing yields
                ' False.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LicenceActivateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend construction keeps creation inside this assembly. The results array is kept as
        ''' passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Cancelled calls throw an InvalidOperationException here, even when a results
                ' array is present.
                Me.RaiseExceptionIfNecessary()
                ' Returns the converted first element. An empty results array throws an
                ' IndexOutOfRangeException.
                Return CType(Me.results(0), Boolean)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AppLicenceGetByLicenceCodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds a single reply whose element 0 is expected to be a Class_AppLicence.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As Class_AppLicence
            Get
                ' Runs before the cast so that an error or cancellation is never reported as a
                ' Nothing licence.
                Me.RaiseExceptionIfNecessary()
                ' A reference conversion: a Nothing element gives Nothing, and any other object
                ' type throws an InvalidCastException. Callers must handle a Nothing result.
                Return CType(Me.results(0), Class_AppLicence)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class User_GetAllCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 holds the whole Class_User array from the reply, not one user.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As Class_User()
            Get
                ' Rethrows a failed or cancelled call before the array is returned.
                Me.RaiseExceptionIfNecessary()
                ' Casts the array as a whole. An empty array is a valid result with Length 0,
                ' while a Nothing element returns Nothing, so callers need to handle both.
                Return CType(Me.results(0), Class_User())
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class User_GetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the reply for a single user lookup in element 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As Class_User
            Get
                ' Throws on error or cancellation, so a handler that reads Result without checking
                ' can fail even when the call returned.
                Me.RaiseExceptionIfNecessary()
                ' A Nothing element is returned as Nothing, not as an empty Class_User, so callers
                ' must test for it before reading properties.
                Return CType(Me.results(0), Class_User)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class User_SetCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 is expected to be a boxed Integer from the reply.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Ensures a failed call is reported as an exception, not as the value 0.
                Me.RaiseExceptionIfNecessary()
                ' Converts under Visual Basic rules: Nothing becomes 0, and a boxed Double is
                ' rounded to even, so 2.5 gives 2 and 3.5 gives 4.
                Return CType(Me.results(0), Integer)
            End Get
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class WebKalAddCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Same layout as the other completed-argument types, with an Integer result in element 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Error and cancellation are checked before conversion, so a 0 returned below
                ' always comes from a completed call.
                Me.RaiseExceptionIfNecessary()
                ' Nothing converts to 0 here, so a reply without a value looks the same as one
                ' that returned 0.
                Return CType(Me.results(0), Integer)
            End Get
        End Property
    End Class

End Namespace
