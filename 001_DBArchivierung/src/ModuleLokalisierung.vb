' Translates interface texts through the XML file lang_<LANGUAGE>.xml in the application folder,
' keyed by the English text, and fills the numbered placeholders %0, %1 and so on with parameters.
' A text with no entry is added to the file with empty content, so the file gathers every text
' that is requested. getLanguage and getDescription read attributes of the file's root element.
Imports System.IO
Imports System.Xml

Module ModuleLokalisierung

    Public Const LANGUAGEFILE As String = "lang_"

    Public LANGUAGE As String = "de-de"

    Public Function i18n(ByVal myText As String, ByVal ParamArray myParams() As String) As String
        Dim myFile As String
        Dim myDoc As XmlDocument
        Dim myForms As XmlElement
        Dim myStart As XmlNode
        Dim myNode As XmlNode
        Dim myAttr As XmlAttribute


        myFile = getAppPath() & LANGUAGEFILE & LANGUAGE & ".xml"
        If Not File.Exists(myFile) Then Return replaceParams(myText, myParams)

        Try
            myDoc = New XmlDocument
            ' No external resources such as DTDs are resolved while the file loads.
            myDoc.XmlResolver = Nothing
            myDoc.Load(myFile)
            myForms = myDoc.DocumentElement
            myNode = myForms.SelectSingleNode("/i18n/strings/text[@english='" & myText & "']")
            ' The new element gets the English text as its attribute and empty content, the file
            ' is saved, and the English text is returned until a translation is filled in.
            If myNode Is Nothing Then
                'Unteres Element nicht gefunden -> hinzufügen
                myStart = myDoc.CreateNode(XmlNodeType.Element, "text", "")
                myAttr = myDoc.CreateAttribute("english")
                myStart.InnerText = ""
                myAttr.Value = myText
                myStart.Attributes.Append(myAttr)
                myForms.SelectSingleNode("/i18n/strings").AppendChild(myStart)
                myDoc.Save(myFile)
                Return replaceParams(myText, myParams)
            Else
                If myNode.InnerText = "" Then Return replaceParams(myText, myParams)
                Return replaceParams(myNode.InnerText, myParams)
            End If
        Catch ex As Exception
            ' Any load, query or save error falls back to the English text with its parameters
            ' filled in.
            Return replaceParams(myText, myParams)
        End Try

    End Function

    Private Function replaceParams(ByVal myText As String, ByVal ParamArray myParams() As String) As String
        ' With the parameters "A" and "B", "Page %0 of %1" becomes "Page A of B". With no
        ' parameters, UBound is -1 and the text comes back unchanged.
        For i As Integer = 0 To UBound(myParams)
            myText = myText.Replace("%" & i, myParams(i))
        Next
        Return myText
    End Function

    Public Function getLanguage(ByVal myFile As String) As String
        Dim myNode As XmlNode
        Dim myDoc As XmlDocument
        Dim myAll As XmlElement

        Try
            myDoc = New XmlDocument
            myDoc.XmlResolver = Nothing
            myDoc.Load(myFile)
            myAll = myDoc.DocumentElement
            ' A missing lang attribute leaves myNode as Nothing; the exception that follows is
            ' caught, and its message becomes the return value, just as with any load error.
            myNode = myAll.SelectSingleNode("/i18n/@lang")
            Return myNode.InnerText
        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    Public Function getDescription(ByVal myFile As String) As String
        Dim myNode As XmlNode
        Dim myDoc As XmlDocument
        Dim myAll As XmlElement

        Try
            myDoc = New XmlDocument
            myDoc.XmlResolver = Nothing
            myDoc.Load(myFile)
            myAll = myDoc.DocumentElement
            myNode = myAll.SelectSingleNode("/i18n/@description")
            Return myNode.InnerText
        Catch ex As Exception
            Return ex.Message
        End Try

    End Function
End Module
