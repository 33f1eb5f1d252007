' Translates English interface text through an XML language file chosen by the public LANGUAGE
' code, and reads the lang and description attributes of such files. i18n looks the text up and
' falls back to the English text when no translation exists. In every case the result passes
' through replaceParams to fill placeholders.
Imports System.Xml
Module ModuleLokalisierung
    ' Unterstützt bei dem Multilingual-Support

    Public LANGUAGE As String = "de-de"
    Public Const LANGUAGEFILE As String = "lang_"

    ' übersetzt einen String (arg 1) und ersetzt dabei die Platzhalter
    ' durch die weiteren Argumente
    Public Function i18n(ByVal myText As String, ByVal ParamArray myParams() As String) As String

        Dim myLanguageFile As String
        myLanguageFile = getAppPath() & LANGUAGEFILE & LANGUAGE & ".xml"
        If Not System.IO.File.Exists(myLanguageFile) Then
            Return replaceParams(myText, myParams)
        End If

        Try
            Dim myXMLDocument As New XmlDocument
            myXMLDocument.Load(myLanguageFile)

            Dim myXMLRoot As XmlElement
            myXMLRoot = myXMLDocument.DocumentElement

            Dim myXMLNode As XmlNode
            myXMLNode = myXMLRoot.SelectSingleNode("/i18n/strings/text[@english='" & myText & "']")

            ' An unknown text is appended as an empty text entry and the file saved, so the file
            ' collects every string requested, ready for translation; until filled, the English
            ' text is used.
            If myXMLNode Is Nothing Then

                Dim myXMLNewText As XmlNode
                myXMLNewText = myXMLDocument.CreateNode(XmlNodeType.Element, "text", "")

                Dim myXMLNewAttribute As XmlAttribute
                myXMLNewAttribute = myXMLDocument.CreateAttribute("english")
                myXMLNewText.InnerText = ""
                myXMLNewAttribute.Value = myText
                myXMLNewText.Attributes.Append(myXMLNewAttribute)
                myXMLRoot.SelectSingleNode("/i18n/strings").AppendChild(myXMLNewText)
                myXMLDocument.Save(myLanguageFile)

                Return replaceParams(myText, myParams)
            Else
                If myXMLNode.InnerText = "" Then

                    Return replaceParams(myText, myParams)
                Else

                    Return replaceParams(myXMLNode.InnerText, myParams)
                End If
            End If


        Catch iXMLError As Exception
            ' Any failure, for example a file lacking /i18n/strings or a failed save, falls back
            ' to the untranslated text.
            Return replaceParams(myText, myParams)
        End Try

    End Function

    ' hilfsfunktion. Schaut nach ob der gefundene Eintrag Platzhalter
    ' enthaelt (%1, %2,..) und setzt dort die eingehenden Werte.
    Private Function replaceParams(ByVal myText As String, ByVal ParamArray myParams() As String) As String

        Dim i As Int32
        ' Placeholders count from %0: ("Program (%0) stopped", "X") gives "Program (X) stopped".
        ' With no parameters UBound is -1 and the loop is skipped.
        For i = 0 To UBound(myParams)
            myText = myText.Replace("%" & i, myParams(i))
        Next

        Return myText
    End Function

    ' liest die Sprache aus einer gegebenen Language-Datei
    Public Function getLanguage(ByVal myFile As String) As String
        Try
            Dim myXMLDocument As New XmlDocument
            myXMLDocument.Load(myFile)
            Dim myXMLRoot As XmlElement
            myXMLRoot = myXMLDocument.DocumentElement

            Dim myXMLNode As XmlNode
            myXMLNode = myXMLRoot.SelectSingleNode("/i18n/@lang")
            Return myXMLNode.InnerText
        Catch eXML As Exception
            ' On any error the exception message is returned in place of the language code, and
            ' getDescription does the same.
            Return eXML.Message
        End Try
    End Function

    ' Liest die Beschreibung einer Sprachdatei
    Public Function getDescription(ByVal myFile As String) As String
        Try
            Dim myXMLDocument As New XmlDocument
            myXMLDocument.Load(myFile)
            Dim myXMLRoot As XmlElement
            myXMLRoot = myXMLDocument.DocumentElement

            Dim myXMLNode As XmlNode
            myXMLNode = myXMLRoot.SelectSingleNode("/i18n/@description")
            Return myXMLNode.InnerText
        Catch eXML As Exception
            Return eXML.Message
        End Try
    End Function

End Module
