' Stores settings as XML in a file whose path each caller passes in, below a root element named
' Settings. getSetting and setSetting work on section/key pairs and find them with
' GetXMLElementByTagName. getDBSetting and setDBSetting work on slash-separated paths and find
' them with SelectSingleNode. Both setters first build a default file with CreateSettings when the
' path does not exist. Every method reloads the file from disk and each setter saves at once, so
' no document is kept between calls.
Imports System.Xml

Module ModuleINI
    '
    ' Verwaltet die Einstellungen in der Datei Kalender.ini. Diese Datei
    ' ist silm. In der Ini-Datei stehen die Einstellungen für die Anbindung
    ' von Turbomed oder Medidoc und die Anmeldedaten für die Datenbank
    '

    ' Privat. Erzeugt die XML-Datei aufgrund des Pfadnamens und verwendet dabei
    ' einen Standardaufbau
    '
    Private Sub CreateSettings(ByVal Path As String)
        Dim XML As New Xml.XmlDocument
        Dim NewElement1 As Xml.XmlNode
        Dim CorrectNode As Xml.XmlNode
        Dim sNODATEN As Xml.XmlNode
        Dim iNODATEN As Xml.XmlNode

        ' The declaration is appended first, so it becomes child 0 and the Settings root child 1.
        ' The other methods here reach the root as ChildNodes(1) and rely on that order.
        XML.AppendChild(XML.CreateXmlDeclaration("1.0", "UTF-8", "yes"))
        XML.AppendChild(XML.CreateElement("Settings"))
        CorrectNode = XML.ChildNodes(1)
        NewElement1 = XML.CreateElement("Datenbank")
        NewElement1.InnerText = ""
        CorrectNode.AppendChild(NewElement1)
        XML.Save(Path)


        ' unterpunkte anfügen

        CorrectNode = XML.ChildNodes(1).SelectSingleNode("Datenbank")

        sNODATEN = XML.CreateElement("OLEDB")

        iNODATEN = XML.CreateElement("MYSQL")

        CorrectNode.AppendChild(sNODATEN)
        CorrectNode.AppendChild(iNODATEN)
        XML.Save(Path)

    End Sub

    ''' <summary>
    ''' Looks only at the direct children of Parent. It returns a one-element array holding the
    ''' first child whose Name equals Tag, or an empty array, so callers test Length before indexing
    ''' 0; deeper descendants are never found.
    ''' </summary>
    Private Function GetXMLElementByTagName(ByVal Parent As XmlNode, ByVal Tag As String) As XmlNode()
        Dim CurrentNode As XmlNode
        Dim CorrectNodeList As XmlNode()
        Dim i As Integer

        CorrectNodeList = Array.CreateInstance(GetType(XmlNode), 0)
        CurrentNode = Parent
        For i = 0 To CurrentNode.ChildNodes.Count - 1
            If CurrentNode.ChildNodes(i).Name = Tag Then
                CorrectNodeList = Array.CreateInstance(GetType(XmlNode), 1)
                CorrectNodeList(0) = CurrentNode.ChildNodes(i)
                Return CorrectNodeList
            End If
        Next i

        Return CorrectNodeList

    End Function

    ''' <summary>
    ''' Writes Value into Settings/Head/Key and creates the file, the section or the key when
    ''' missing. For example, setSetting(p, "Patientendaten", "Quelle", "GDT") yields
    ''' Settings/Patientendaten/Quelle with text GDT.
    ''' </summary>
    Public Sub setSetting(ByVal Path As String, ByVal Head As String, ByVal Key As String, ByVal Value As String)
        Dim XML As New XmlDocument
        Dim NewElement1 As XmlElement
        Dim NewElement2 As XmlElement
        Dim CorrectNode As XmlNode

        If Not System.IO.File.Exists(Path) Then
            CreateSettings(Path)
            Application.DoEvents()
        End If

        XML.Load(Path) ' Xml-inhalt ausdoxn

        CorrectNode = XML.ChildNodes(1)

        ' Knoten suchen, erst den Kategorieknoten, dann den Keyknoten
        ' sofern vorhanden
        If GetXMLElementByTagName(XML.ChildNodes(1), Head).Length = 0 Then
            NewElement1 = XML.CreateElement(Head)
        Else
            NewElement1 = CType(GetXMLElementByTagName(XML.ChildNodes(1), Head)(0), XmlElement)
        End If

        If GetXMLElementByTagName(NewElement1, Key).Length = 0 Then
            NewElement2 = XML.CreateElement(Key)
        Else
            NewElement2 = CType(GetXMLElementByTagName(NewElement1, Key)(0), XmlElement)
        End If
        NewElement2.InnerText = Value
        ' AppendChild on a node that already has this parent moves it to the end. An existing key
        ' or section therefore stays single but becomes the last sibling, while a new one is
        ' attached for the first time.
        NewElement1.AppendChild(NewElement2)
        CorrectNode.AppendChild(NewElement1)
        CorrectNode = Nothing
        XML.Save(Path)
    End Sub

    ''' <summary>
    ''' Returns the text of Settings/Head/Key, or an empty string when the file, section or key is
    ''' absent; a key with empty text looks the same. Load is outside any Try, so a malformed file
    ''' raises to the caller.
    ''' </summary>
    Public Function getSetting(ByVal Path As String, ByVal Head As String, ByVal Key As String) As String
        Dim XMLDocument As New Xml.XmlDocument
        Dim XMLCategory As XmlNode
        Dim XMLElement As Xml.XmlNode

        If Not System.IO.File.Exists(Path) Then Return ""
        ' Dokument neu aufbauen
        XMLDocument.Load(Path)

        ' root-Knoten
        XMLCategory = XMLDocument.ChildNodes(1)
        If GetXMLElementByTagName(XMLDocument.ChildNodes(1), Head).Length > 0 Then
            XMLElement = GetXMLElementByTagName(XMLDocument.ChildNodes(1), Head)(0)
            If GetXMLElementByTagName(XMLElement, Key).Length > 0 Then
                Return GetXMLElementByTagName(XMLElement, Key)(0).InnerText
            End If
        End If
        XMLCategory = Nothing
        Return ""
    End Function

    ' Schreibt einen Eintrag in den Datenbankbaum.
    Public Function setDBSetting(ByVal Path As String, ByVal Key As String, ByVal value As String) As Boolean
        Dim XMLDocument As New Xml.XmlDocument
        Dim XMLRemoveElement As Xml.XmlNode
        Dim XMLInsertElement As Xml.XmlNode
        Dim XMLCategory As Xml.XmlNode
        Dim XMLNewElement As Xml.XmlElement

        Dim bRueckgabe As Boolean = False

        If Not System.IO.File.Exists(Path) Then
            CreateSettings(Path)
            Application.DoEvents()
        End If

        Try
            ' Key is a path below the root with two or three parts, for example
            ' Datenbank/MYSQL/Server. The leading parts select the parent and the last names the
            ' element replaced. Any other part count matches no case, so nothing is saved and
            ' False is returned.
            Select Case Key.Split("/").Length()
                Case 3 ' Element untergeordneten Element
                    ' Dokument neu aufbauen
                    XMLDocument.Load(Path)
                    ' root-Knoten
                    XMLCategory = XMLDocument.ChildNodes(1).SelectSingleNode(Key.Split("/")(0)) _
                        .SelectSingleNode(Key.Split("/")(1))
                    XMLRemoveElement = XMLCategory.SelectSingleNode(Key.Split("/")(2)) ' Alten Element suchen
                    ' When no old element exists, RemoveChild fails and the empty Catch swallows
                    ' it. The first write and a later overwrite therefore take the same path, and
                    ' the key never appears twice.
                    Try
                        XMLCategory.RemoveChild(XMLRemoveElement) ' ggf. loeschen
                    Catch eRemove As Exception
                    End Try
                    XMLInsertElement = XMLDocument.CreateElement(Key.Split("/")(2)) ' Neues Element schaffen
                    XMLInsertElement.InnerText = value  ' mit Wert fuellen
                    XMLCategory.AppendChild(XMLInsertElement) ' anhaengen
                    XMLDocument.Save(Path)
                    bRueckgabe = True

                Case 2 ' nur Element
                    XMLDocument.Load(Path)
                    ' root-Knoten
                    XMLCategory = XMLDocument.ChildNodes(1).SelectSingleNode(Key.Split("/")(0))
                    XMLRemoveElement = XMLCategory.SelectSingleNode(Key.Split("/")(1)) ' Alten Element suchen
                    Try
                        XMLCategory.RemoveChild(XMLRemoveElement) ' ggf. loeschen
                    Catch eRemove As Exception
                    End Try
                    XMLNewElement = XMLDocument.CreateElement(Key.Split("/")(1)) ' Neues Element schaffen
                    XMLNewElement.InnerText = value  ' mit Wert fuellen
                    XMLCategory.AppendChild(XMLNewElement) ' anhaengen
                    XMLDocument.Save(Path)
                    bRueckgabe = True
            End Select
        Catch eXML As Exception
            ' A missing parent element surfaces here as an exception: the message is shown and
            ' False is returned without saving.
            MessageBox.Show("XML-Fehler: " & eXML.Message)
        End Try
        Return bRueckgabe
    End Function

    ' liefert den passenden Eintrag der Datenbankeinstellungen

    Public Function getDBSetting(ByVal Path As String, ByVal Head As String) As String
        If Not System.IO.File.Exists(Path) Then Return ""

        Dim XMLDocument As New Xml.XmlDocument
        Dim XMLCategory As Xml.XmlElement
        XMLDocument.Load(Path)
        Dim XMLElement As Xml.XmlNode
        XMLCategory = XMLDocument.DocumentElement

        XMLElement = XMLCategory.SelectSingleNode(Head) ' wo?

        ' When the XPath relative to the root matches nothing, XMLElement is Nothing, and reading
        ' InnerText throws, which becomes an empty string.
        Try
            Return XMLElement.InnerText ' zurückgeben
        Catch eXmlNoNodeValue As Exception
            Return ""
        End Try
    End Function
End Module
