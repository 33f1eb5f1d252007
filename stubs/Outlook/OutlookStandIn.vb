' Stand-in for the Microsoft Outlook object library (Microsoft.Office.Interop.Outlook), with only the
' members that 007_IxnoVan's Outlook sync calls (Mod_Synchronisation.vb, FormSyncSettings.vb,
' FormKalenderV2.MenueInteraktionenUndOnlineSync.vb). There is no Outlook here: the default calendar folder, its subfolders and
' their appointments live in the XML file <LocalApplicationData>\Outlook\Kalender.xml of the user's
' profile (on Mono ~/.local/share/Outlook/Kalender.xml). A sync saves items there and a later sync,
' in a new Application, reads them back. The file is created with an empty "Kalender" folder when
' it is first needed; a person may edit it:
'   <Folder Name="Kalender" EntryID="...">
'     <AppointmentItem GlobalAppointmentID="..." Subject="..." Start="2024-03-05T08:30:00"
'                      End="2024-03-05T09:00:00" LastModificationTime="..." AllDayEvent="false"
'                      ReminderSet="false">Body</AppointmentItem>
'     <Folder Name="Praxis" EntryID="..."> ... </Folder>
'   </Folder>
' An item or folder written without GlobalAppointmentID/EntryID/LastModificationTime gets them
' the next time the file is read.

Imports System.IO
Imports System.Xml

Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlDefaultFolders
        olFolderCalendar = 9
    End Enum

    Public Enum OlItemType
        olAppointmentItem = 1
    End Enum

    Public Class Application

        Friend ReadOnly Datei As Kalenderdatei

        Public Sub New()
            Datei = New Kalenderdatei(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Outlook", "Kalender.xml"))
        End Sub

        Public Function GetNamespace(ByVal Type As String) As [NameSpace]
            If Not String.Equals(Type, "MAPI", StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("Nur der Namespace ""MAPI"" ist vorhanden.", "Type")
            End If
            Return New [NameSpace](Me)
        End Function

        ''' <summary>A new, unsaved appointment. Save puts it into the default calendar folder.</summary>
        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            Return New AppointmentItem(Me, Nothing)
        End Function

    End Class

    Public Class [NameSpace]

        Private ReadOnly mApp As Application

        Friend Sub New(ByVal App As Application)
            mApp = App
        End Sub

        Public Function GetDefaultFolder(ByVal FolderType As OlDefaultFolders) As MAPIFolder
            Return New MAPIFolder(mApp, mApp.Datei.Lesen().Root.Attribute("EntryID").Value)
        End Function

        Public Function GetFolderFromID(ByVal EntryIDFolder As String) As MAPIFolder
            ' Throws when no folder has this EntryID.
            mApp.Datei.Ordner(mApp.Datei.Lesen(), EntryIDFolder)
            Return New MAPIFolder(mApp, EntryIDFolder)
        End Function

    End Class

    Public Class MAPIFolder

        Private ReadOnly mApp As Application
        Private ReadOnly mEntryID As String

        Friend Sub New(ByVal App As Application, ByVal EntryID As String)
            mApp = App
            mEntryID = EntryID
        End Sub

        Public ReadOnly Property Application() As Application
            Get
                Return mApp
            End Get
        End Property

        Public ReadOnly Property EntryID() As String
            Get
                Return mEntryID
            End Get
        End Property

        Public ReadOnly Property Name() As String
            Get
                Return CStr(mApp.Datei.Ordner(mApp.Datei.Lesen(), mEntryID).Attribute("Name"))
            End Get
        End Property

        Public ReadOnly Property Items() As Items
            Get
                Return New Items(mApp, mEntryID)
            End Get
        End Property

        ''' <summary>The direct subfolders.</summary>
        Public ReadOnly Property Folders() As Folders
            Get
                Return New Folders(mApp, mEntryID)
            End Get
        End Property

    End Class

    Public Class Folders
        Implements IEnumerable

        Private ReadOnly mApp As Application
        Private ReadOnly mEntryID As String

        Friend Sub New(ByVal App As Application, ByVal EntryID As String)
            mApp = App
            mEntryID = EntryID
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim Liste As New List(Of MAPIFolder)
            For Each Unterordner As XElement In mApp.Datei.Ordner(mApp.Datei.Lesen(), mEntryID).Elements("Folder")
                Liste.Add(New MAPIFolder(mApp, Unterordner.Attribute("EntryID").Value))
            Next
            Return Liste.GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' The appointments of one folder, read from the file on each call, so a Delete or Save is seen at
    ''' once. Item is 1-based.
    ''' </summary>
    Public Class Items
        Implements IEnumerable

        Private ReadOnly mApp As Application
        Private ReadOnly mEntryID As String

        Friend Sub New(ByVal App As Application, ByVal EntryID As String)
            mApp = App
            mEntryID = EntryID
        End Sub

        Private Function Termine() As List(Of XElement)
            Return mApp.Datei.Ordner(mApp.Datei.Lesen(), mEntryID).Elements("AppointmentItem").ToList()
        End Function

        Public ReadOnly Property Count() As Integer
            Get
                Return Termine().Count
            End Get
        End Property

        Public Function Item(ByVal Index As Integer) As AppointmentItem
            Dim Liste As List(Of XElement) = Termine()
            If Index < 1 OrElse Index > Liste.Count Then
                Throw New ArgumentOutOfRangeException("Index", Index, "Die Liste hat " & Liste.Count & " Elemente.")
            End If
            Return New AppointmentItem(mApp, mEntryID, Liste(Index - 1))
        End Function

        ''' <summary>A new, unsaved appointment that Save puts into this folder.</summary>
        Public Function Add(ByVal Type As Object) As Object
            Return New AppointmentItem(mApp, mEntryID)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Termine().Select(Function(x) New AppointmentItem(mApp, mEntryID, x)).ToList().GetEnumerator()
        End Function

    End Class

    Public Class AppointmentItem

        Private ReadOnly mApp As Application
        Private ReadOnly mOrdnerID As String
        Private mGlobalAppointmentID As String = ""
        Private mLastModificationTime As Date

        Public Property Subject As String = ""
        Public Property Body As String = ""
        Public Property Start As Date
        Public Property [End] As Date
        Public Property AllDayEvent As Boolean
        Public Property ReminderSet As Boolean

        ''' <summary>OrdnerID Nothing: a new item that Save puts into the default calendar folder.</summary>
        Friend Sub New(ByVal App As Application, ByVal OrdnerID As String)
            mApp = App
            mOrdnerID = OrdnerID
        End Sub

        Friend Sub New(ByVal App As Application, ByVal OrdnerID As String, ByVal x As XElement)
            Me.New(App, OrdnerID)
            mGlobalAppointmentID = x.Attribute("GlobalAppointmentID").Value
            mLastModificationTime = Kalenderdatei.Datum(x.Attribute("LastModificationTime"))
            Subject = CStr(x.Attribute("Subject"))
            Body = x.Value
            Start = Kalenderdatei.Datum(x.Attribute("Start"))
            [End] = Kalenderdatei.Datum(x.Attribute("End"))
            AllDayEvent = CBool(If(CStr(x.Attribute("AllDayEvent")), "false"))
            ReminderSet = CBool(If(CStr(x.Attribute("ReminderSet")), "false"))
        End Sub

        ''' <summary>Empty until the item is saved for the first time.</summary>
        Public ReadOnly Property GlobalAppointmentID() As String
            Get
                Return mGlobalAppointmentID
            End Get
        End Property

        Public ReadOnly Property LastModificationTime() As Date
            Get
                Return mLastModificationTime
            End Get
        End Property

        Public Sub Save()
            Dim Doc As XDocument = mApp.Datei.Lesen()
            Dim Ordner As XElement = If(mOrdnerID Is Nothing, Doc.Root, mApp.Datei.Ordner(Doc, mOrdnerID))
            Dim x As XElement = Nothing
            If mGlobalAppointmentID <> "" Then x = Kalenderdatei.Termin(Doc, mGlobalAppointmentID)
            If x Is Nothing Then
                If mGlobalAppointmentID = "" Then mGlobalAppointmentID = Kalenderdatei.NeueID()
                x = New XElement("AppointmentItem", New XAttribute("GlobalAppointmentID", mGlobalAppointmentID))
                Ordner.Add(x)
            End If
            mLastModificationTime = Kalenderdatei.Jetzt()
            x.SetAttributeValue("Subject", Subject)
            x.SetAttributeValue("Start", Kalenderdatei.Text(Start))
            x.SetAttributeValue("End", Kalenderdatei.Text([End]))
            x.SetAttributeValue("LastModificationTime", Kalenderdatei.Text(mLastModificationTime))
            x.SetAttributeValue("AllDayEvent", XmlConvert.ToString(AllDayEvent))
            x.SetAttributeValue("ReminderSet", XmlConvert.ToString(ReminderSet))
            x.Value = If(Body, "")
            mApp.Datei.Schreiben(Doc)
        End Sub

        Public Sub Delete()
            Dim Doc As XDocument = mApp.Datei.Lesen()
            Dim x As XElement = If(mGlobalAppointmentID = "", Nothing, Kalenderdatei.Termin(Doc, mGlobalAppointmentID))
            If x Is Nothing Then Throw New InvalidOperationException("Der Termin steht nicht (mehr) im Kalender.")
            x.Remove()
            mApp.Datei.Schreiben(Doc)
        End Sub

    End Class

    ''' <summary>The XML file that holds the folders and appointments; read again whenever it changed.</summary>
    Friend Class Kalenderdatei

        Private ReadOnly mPfad As String
        Private mDoc As XDocument
        Private mStand As Date

        Friend Sub New(ByVal Pfad As String)
            mPfad = Pfad
        End Sub

        Friend Function Lesen() As XDocument
            If Not File.Exists(mPfad) Then
                Directory.CreateDirectory(Path.GetDirectoryName(mPfad))
                Schreiben(New XDocument(New XElement("Folder", New XAttribute("Name", "Kalender"), New XAttribute("EntryID", NeueID()))))
            ElseIf mDoc Is Nothing OrElse File.GetLastWriteTimeUtc(mPfad) <> mStand Then
                mDoc = XDocument.Load(mPfad)
                mStand = File.GetLastWriteTimeUtc(mPfad)
                If Ergaenzen(mDoc) Then Schreiben(mDoc)
            End If
            Return mDoc
        End Function

        Friend Sub Schreiben(ByVal Doc As XDocument)
            ' Entitize keeps the CR of a CRLF in Body, which reading the file back would drop.
            Using w As XmlWriter = XmlWriter.Create(mPfad, New XmlWriterSettings With {.Indent = True, .NewLineHandling = NewLineHandling.Entitize})
                Doc.Save(w)
            End Using
            mDoc = Doc
            mStand = File.GetLastWriteTimeUtc(mPfad)
        End Sub

        ''' <summary>Gives folders and items written by hand the IDs and time they lack.</summary>
        Private Shared Function Ergaenzen(ByVal Doc As XDocument) As Boolean
            Dim Geaendert As Boolean = False
            For Each Ordner As XElement In Doc.Root.DescendantsAndSelf("Folder")
                If String.IsNullOrEmpty(CStr(Ordner.Attribute("EntryID"))) Then Ordner.SetAttributeValue("EntryID", NeueID()) : Geaendert = True
            Next
            For Each x As XElement In Doc.Root.Descendants("AppointmentItem")
                If String.IsNullOrEmpty(CStr(x.Attribute("GlobalAppointmentID"))) Then x.SetAttributeValue("GlobalAppointmentID", NeueID()) : Geaendert = True
                If String.IsNullOrEmpty(CStr(x.Attribute("LastModificationTime"))) Then x.SetAttributeValue("LastModificationTime", Text(Jetzt())) : Geaendert = True
            Next
            Return Geaendert
        End Function

        Friend Function Ordner(ByVal Doc As XDocument, ByVal EntryID As String) As XElement
            Dim x As XElement = Doc.Root.DescendantsAndSelf("Folder").FirstOrDefault(Function(o) CStr(o.Attribute("EntryID")) = EntryID)
            If x Is Nothing Then Throw New ArgumentException("Kein Ordner mit dieser EntryID: " & EntryID, "EntryID")
            Return x
        End Function

        Friend Shared Function Termin(ByVal Doc As XDocument, ByVal GlobalAppointmentID As String) As XElement
            Return Doc.Root.Descendants("AppointmentItem").FirstOrDefault(Function(x) CStr(x.Attribute("GlobalAppointmentID")) = GlobalAppointmentID)
        End Function

        Friend Shared Function NeueID() As String
            Return Guid.NewGuid().ToString("N").ToUpperInvariant()
        End Function

        ''' <summary>Now, to the whole second, so a time stored elsewhere compares equal to it.</summary>
        Friend Shared Function Jetzt() As Date
            Dim d As Date = Date.Now
            Return d.AddTicks(-(d.Ticks Mod TimeSpan.TicksPerSecond))
        End Function

        Friend Shared Function Text(ByVal d As Date) As String
            Return d.ToString("yyyy-MM-ddTHH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        End Function

        Friend Shared Function Datum(ByVal a As XAttribute) As Date
            If a Is Nothing OrElse a.Value = "" Then Return Nothing
            Return XmlConvert.ToDateTime(a.Value, XmlDateTimeSerializationMode.Unspecified)
        End Function

    End Class

End Namespace
