Imports System
Imports System.Xml.Serialization

Namespace de.ixnovan.online

    ''' <summary>
    ''' Mapped to the service's XML namespace like the other records. The namespace and the property
    ''' names form the wire format, so keep both unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5473"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.ixnovan.de/")> _
    Public Class Class_Ressource

        ''' <summary>
        ''' ID sits beside WebKalID and KalRessID as a third Integer. Nothing here relates the
        ''' three, and each is written as an element even when it holds 0.
        ''' </summary>
        Private idField As Integer

        ''' <summary>
        ''' WebKalID and KalRessID are two separate Integer keys. Each reads 0 when its element is
        ''' absent, which looks the same as an explicit 0.
        ''' </summary>
        Private webKalIDField As Integer

        Private kalRessIDField As Integer

        ''' <summary>
        ''' Name, Text and Art are free strings. Art is not limited to a fixed set of values, and
        ''' any text the service sends, including an empty string, is kept as received.
        ''' </summary>
        Private nameField As String

        Private textField As String

        Private artField As String

        ''' <summary>
        ''' URLlogo, with a lower-case l, matches Class_Mandant's element name, while Class_WebKal
        ''' spells it URLLogo. The serializer treats those spellings as different elements.
        ''' </summary>
        Private uRLlogoField As String

        Private dokURLField As String

        Private dokBezField As String

        Private dokSURLField As String

        Private dokSBezField As String

        ''' <summary>
        ''' Info1 is a single free string with no format given here. Nothing leaves it out of
        ''' written XML, while an empty string writes an empty element.
        ''' </summary>
        Private info1Field As String

        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
                ' Each setter here stores its value without checks, so any Integer, including 0 or
                ' a negative number, is accepted as a key and written back unchanged.
                Me.idField = value
            End Set
        End Property

        Public Property WebKalID() As Integer
            Get
                Return Me.webKalIDField
            End Get
            Set(ByVal value As Integer)
                Me.webKalIDField = value
            End Set
        End Property

        Public Property KalRessID() As Integer
            Get
                Return Me.kalRessIDField
            End Get
            Set(ByVal value As Integer)
                Me.kalRessIDField = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set(ByVal value As String)
                Me.textField = value
            End Set
        End Property

        Public Property Art() As String
            Get
                Return Me.artField
            End Get
            Set(ByVal value As String)
                Me.artField = value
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

        ''' <summary>
        ''' DokURL with DokBez, and DokSURL with DokSBez, are pairs of independent strings. Either
        ''' half can be Nothing while the other is set.
        ''' </summary>
        Public Property DokURL() As String
            Get
                Return Me.dokURLField
            End Get
            Set(ByVal value As String)
                ' DokURL is not parsed or checked as a link, so relative or malformed text is kept
                ' as received.
                Me.dokURLField = value
            End Set
        End Property

        Public Property DokBez() As String
            Get
                Return Me.dokBezField
            End Get
            Set(ByVal value As String)
                Me.dokBezField = value
            End Set
        End Property

        Public Property DokSURL() As String
            Get
                Return Me.dokSURLField
            End Get
            Set(ByVal value As String)
                Me.dokSURLField = value
            End Set
        End Property

        Public Property DokSBez() As String
            Get
                Return Me.dokSBezField
            End Get
            Set(ByVal value As String)
                Me.dokSBezField = value
            End Set
        End Property

        Public Property Info1() As String
            Get
                Return Me.info1Field
            End Get
            Set(ByVal value As String)
                ' As the last property, Info1 ends the element sequence the serializer writes.
                ' Reordering the properties can change that sequence.
                Me.info1Field = value
            End Set
        End Property
    End Class

End Namespace
