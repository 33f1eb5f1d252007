' Carries one appointment record as plain read/write properties over private fields, shaped for
' XmlSerializer under the namespace set by the class attribute. No property validates, converts or
' depends on another, so the object only holds values on their way between callers and XML. Unset
' fields keep their type defaults, and those defaults are what gets serialized.
Imports System
Imports System.Xml.Serialization

Namespace de.ixnovan.online

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5473"), _
     System.SerializableAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://online.ixnovan.de/")> _
    Public Class Class_Termin

        Private idField As Integer

        Private webKalIDField As Integer

        Private ressourceIDField As Integer

        Private dateBeginField As Date

        Private lenField As Integer

        Private textField As String

        Private patIDwebField As String

        Private patIDaisField As String

        Private statusWebField As Integer

        Private statusAisField As Integer

        Private reserviertField As Date

        ''' <summary>
        ''' The lower-case id is the XML element name as written; because XML is case-sensitive,
        ''' renaming it to ID would stop an incoming id element from filling this field.
        ''' </summary>
        Public Property id() As Integer
            Get
                Return Me.idField
            End Get
            Set(ByVal value As Integer)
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

        Public Property RessourceID() As Integer
            Get
                Return Me.ressourceIDField
            End Get
            Set(ByVal value As Integer)
                Me.ressourceIDField = value
            End Set
        End Property

        ''' <summary>
        ''' No end time is kept or derived; DateBegin and Len are separate values, and neither
        ''' setter checks the other.
        ''' </summary>
        Public Property DateBegin() As Date
            Get
                Return Me.dateBeginField
            End Get
            Set(ByVal value As Date)
                Me.dateBeginField = value
            End Set
        End Property

        ''' <summary>
        ''' Inside this class an unqualified Len resolves to this property instead of the Visual
        ''' Basic string-length function, so string lengths here need Strings.Len or the Length
        ''' property.
        ''' </summary>
        Public Property Len() As Integer
            Get
                Return Me.lenField
            End Get
            Set(ByVal value As Integer)
                Me.lenField = value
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

        ''' <summary>
        ''' The two patient identifiers are Strings, unlike the Integer ids, so they can be Nothing
        ''' and are then left out of the XML entirely.
        ''' </summary>
        Public Property PatIDweb() As String
            Get
                Return Me.patIDwebField
            End Get
            Set(ByVal value As String)
                Me.patIDwebField = value
            End Set
        End Property

        Public Property PatIDais() As String
            Get
                Return Me.patIDaisField
            End Get
            Set(ByVal value As String)
                Me.patIDaisField = value
            End Set
        End Property

        ''' <summary>
        ''' Both status values accept any Integer; this class defines no set of allowed codes and
        ''' doesn't keep StatusWeb and StatusAis in step.
        ''' </summary>
        Public Property StatusWeb() As Integer
            Get
                Return Me.statusWebField
            End Get
            Set(ByVal value As Integer)
                Me.statusWebField = value
            End Set
        End Property

        Public Property StatusAis() As Integer
            Get
                Return Me.statusAisField
            End Get
            Set(ByVal value As Integer)
                Me.statusAisField = value
            End Set
        End Property

        ''' <summary>
        ''' As a Date this can't be Nothing; an unset reservation reads as Date.MinValue, and that
        ''' value is also what the serializer writes.
        ''' </summary>
        Public Property Reserviert() As Date
            Get
                Return Me.reserviertField
            End Get
            Set(ByVal value As Date)
                Me.reserviertField = value
            End Set
        End Property
    End Class

End Namespace
