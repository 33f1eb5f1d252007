' Reads and writes string settings in an XML file shaped as
' <Settings><Head><Key>value</Key></Head></Settings>, creating the file on the first write.
' setSetting and getSetting take the root as the document's second child, after the declaration,
' and use GetXMLElementByTagName to find the first direct child with a given name. getDBSetting
' instead evaluates Head as an XPath against the root element.
Imports System
Imports System.Xml
Imports System.Windows.Forms
Imports System.IO

Module Module_XML_INI

    Private Sub CreateSettings(ByVal Path As String)
        Dim xmlDoc As New XmlDocument
        xmlDoc.AppendChild(xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", "yes"))
        xmlDoc.AppendChild(xmlDoc.CreateElement("Settings"))
        xmlDoc.Save(Path)
    End Sub

    ''' <summary>
    ''' Returns an empty array when no direct child has the tag, else a one-element array with the
    ''' first match, so callers test Length.
    ''' </summary>
    Private Function GetXMLElementByTagName(ByVal Parent As XmlNode, ByVal Tag As String) As XmlNode()
        Dim oScreenMode(-1) As XmlNode
        With Parent
            For i As Integer = 0 To .ChildNodes.Count - 1
                If .ChildNodes(i).Name = Tag Then
                    ReDim oScreenMode(0)
                    oScreenMode(0) = .ChildNodes(i)
                    Return oScreenMode
                End If
            Next
        End With
        Return oScreenMode
    End Function

    Public Sub setSetting(ByVal Path As String, ByVal Head As String, ByVal Key As String, ByVal Value As String)
        Dim xmlDoc As New XmlDocument
        If Not File.Exists(Path) Then 'Wenn es die Datei nicht gibt, dann erstelle sie
            CreateSettings(Path)
            System.Windows.Forms.Application.DoEvents()
        End If
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(Path)

        Dim xE As XmlElement
        Dim xEC As XmlElement
        With xmlDoc
            ' Index 1 is the Settings element only when the file starts with an XML declaration,
            ' as CreateSettings writes it.
            With .ChildNodes(1) ' 1 = Settings

                If GetXMLElementByTagName(xmlDoc.ChildNodes(1), Head).Length = 0 Then
                    xE = xmlDoc.CreateElement(Head)
                Else
                    xE = CType(GetXMLElementByTagName(xmlDoc.ChildNodes(1), Head)(0), XmlElement)
                End If

                If GetXMLElementByTagName(xE, Key).Length = 0 Then
                    xEC = xmlDoc.CreateElement(Key) 'Hier wird "Key" als pathheader benutzt
                Else
                    xEC = CType(GetXMLElementByTagName(xE, Key)(0), XmlElement)
                End If

                xEC.InnerText = Value 'Hier wird "Value" als Inhalt des Keys benutzt

                ' Appending a node already in the tree moves it to the end, so existing Head and
                ' Key elements are reordered rather than duplicated.
                xE.AppendChild(xEC)
                .AppendChild(xE)
            End With
            .Save(Path)
        End With
    End Sub

    Public Function getSetting(ByVal Path As String, ByVal Head As String, ByVal Key As String) As String
        If Not File.Exists(Path) Then Return "" 'Wenn es die Datei nicht gibt, dann Return ""
        Dim xmlDoc As New XmlDocument
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(Path)

        Dim xHead As XmlNode
        With xmlDoc
            With .ChildNodes(1) ' 1 = Settings
                If GetXMLElementByTagName(xmlDoc.ChildNodes(1), Head).Length > 0 Then
                    xHead = GetXMLElementByTagName(xmlDoc.ChildNodes(1), Head)(0)
                    If GetXMLElementByTagName(xHead, Key).Length > 0 Then
                        Return GetXMLElementByTagName(xHead, Key)(0).InnerText
                    End If
                End If
            End With
        End With
        Return ""
    End Function

    Public Function getDBSetting(ByVal Path As String, ByVal Head As String) As String
        If Not File.Exists(Path) Then Return "" 'Wenn es die Datei nicht gibt, dann Return ""
        Dim xmlDoc As New XmlDocument
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(Path)
        Dim settingNode As XmlNode
        Dim xmlroot As XmlElement
        xmlroot = xmlDoc.DocumentElement
        settingNode = xmlroot.SelectSingleNode(Head)
        ' A Head path that matches nothing leaves settingNode Nothing, so reading InnerText throws
        ' instead of returning "".
        Return settingNode.InnerText
    End Function
End Module
