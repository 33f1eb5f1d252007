Imports DBArchivierung.ModuleDatenbank
Imports DBArchivierung.ModuleProtokoll

Public Class Form1

    ''' <summary>
    ''' Entry point. Application.Run(Form1) uses the form's default instance, so Form1_Load runs its
    ''' checks before any button can be clicked.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(Form1)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        System.Windows.Forms.Application.EnableVisualStyles()
    End Sub

    ''' <summary>
    ''' Set in Form1_Load from DBErzeugen and used later by the archive click. It stays unset if the
    ''' user cancels, and it is empty if creation fails.
    ''' </summary>
    Dim archivDBName As String

    Private Sub btn_archivieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_archivieren.Click
        'Enddatum in die Vergangenheit?
        Dim DiffDatum As Long
        ' DateDiff counts days from the end date to today. For example, an end of 10.01 with today
        ' 12.01 gives 2 and passes. An end equal to today gives 0 and is rejected, so the end must
        ' be yesterday or earlier.
        DiffDatum = DateDiff(DateInterval.Day, dt_ende.Value.Date, Date.Today)
        If DiffDatum <= 0 Then
            MessageBox.Show("Bitte wählen Sie ein Endedatum, das in der Vergangenheit liegt")
            Exit Sub
        End If
        'Enddatum nach Startdatum?
        DiffDatum = DateDiff(DateInterval.Day, dt_beginn.Value.Date, dt_ende.Value.Date)
        ' The same rule applies between start and end: the end must be at least one day after the
        ' start. Equal dates give 0 and are refused.
        If DiffDatum <= 0 Then
            MessageBox.Show("Bitte wählen Sie ein Endedatum, das nach dem Beginndatum liegt")
            Exit Sub
        End If
        'Archiv Datenbank erzeugen, Tabellen anlegen
        Me.StatusBar1.Text = "Tabellen in Ziel DB erzeugen"
        ' Each step below runs only if the previous one returned True. On the first failure the
        ' handler shows a message and leaves. Steps already done are not undone, and the archive
        ' entry at the end is not written.
        If DBInitTabellen(archivDBName) = False Then
            MessageBox.Show("Die Datenbanktabellen konnten nicht erzeugt werden")
            Exit Sub
        End If
        Log("Tabellen in Ziel DB erzeugt")
        ' Blocks the UI thread for five seconds between table creation and the master-data copy.
        ' The form does not repaint or respond during this pause.
        System.Threading.Thread.Sleep(5000)     ' 5 Sek = 5000 ms
        '---------------------------------------------------------------------------
        'Übernahme der Stammdaten
        'Hintergrund
        Me.StatusBar1.Text = "Hintergrund übernehmen"
        If DBUebernehmeHintergrund() = False Then
            MessageBox.Show("Die Hintergründe konnten nicht übernommen werden")
            Exit Sub
        End If
        Log("Hintergrund übernommen")
        'Kategorie
        Me.StatusBar1.Text = "Kategorien übernehmen"
        If DBUebernehmeKategorien() = False Then
            MessageBox.Show("Die Kategorien konnten nicht übernommen werden")
            Exit Sub
        End If
        Log("Kategorien übernommen")
        'GruppenRessourcen
        Me.StatusBar1.Text = "Gruppen übernehmen"
        If DBUebernehmeGruppen() = False Then
            MessageBox.Show("Die Gruppen konnten nicht übernommen werden")
            Exit Sub
        End If
        Log("Gruppen übernommen")
        'Ressourcen
        Me.StatusBar1.Text = "Ressourcen übernehmen"
        If DBUebernehmeRessourcen() = False Then
            MessageBox.Show("Die Ressourcen konnten nicht übernommen werden")
            Exit Sub
        End If
        Log("Ressourcen übernommen")
        '-------------------------------------------------------------------------------------------------------
        'Termine 
        Me.StatusBar1.Text = "Termine übernehmen"
        ' Appointments are copied only for the chosen range, passed as dates without a time of
        ' day.
        If DBUebernehmeTermine(dt_beginn.Value.Date, dt_ende.Value.Date) = False Then
            MessageBox.Show("Die Termine konnten nicht übernommen werden")
            Exit Sub
        End If
        Log("Termine übernommen")
        '-------------------------------------------------------------------------------------------------------

        '------------letzte Aktion--------------------
        'Eintrag Archivdatenbank, Archivierungszeitraum, Datenbankname
        DBSwitchToSource()
        ' Runs only after every copy step has returned True. It records start, end and archive
        ' name after switching with DBSwitchToSource.
        DBWriteArchivEintrag(dt_beginn.Value.Date, dt_ende.Value.Date, archivDBName)
        Log("Die Termine von " & dt_beginn.Value.Date & " bis " & dt_ende.Value.Date & " wurden archiviert")
        MessageBox.Show("Archivierung fertig!")
        Me.StatusBar1.Text = "Archivierung fertig!"
    End Sub

    Private Sub btn_ende_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ende.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Setup runs in this order: confirmation, log, create the archive database, connect to it,
    ''' connect to the source, then preset the dates. A failing step shows a message and exits
    ''' without closing the form, so the later steps are skipped.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Das Programm wird nur aufgestartet, wenn der User OK klickt
        Dim message As String
        message = "Die Archivierung alter Termine erfordert den exklusiven Zugriff auf die Datenbank." & vbNewLine
        message &= "Bitte beenden Sie sämtliche Kalender" & vbNewLine
        ' Cancel closes the form before the log or either database connection is opened.
        If MessageBox.Show(message, "Wichtig!", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
            Me.Close()
            Exit Sub
        End If
        'Protokoll öffnen
        StartLog()
        'Archiv-Datenbank erzeugen
        archivDBName = DBErzeugen()
        ' An empty name from DBErzeugen is treated as failure.
        If archivDBName = "" Then
            MessageBox.Show("Die Archivdatenbank konnte nicht erzeugt werden")
            Exit Sub
        Else
            Log("Datenbank erzeugt: " & archivDBName)
            Me.StatusBar1.Text = "Datenbank erzeugt: " & archivDBName
        End If
        'Connect zur Ziel-Datenbank
        If DBStartArchiv(archivDBName) = False Then
            MessageBox.Show("Kein Connect zur Ziel DB möglich")
            Exit Sub
        Else
            Me.txt_db_archiv.Text = archivDBName
            Log("Connect zu Archiv DB " & archivDBName)
            Me.StatusBar1.Text = "Connect zu Archiv DB " & archivDBName
        End If
        'Connect zur Quell-Datenbank
        If DBStart() = False Then
            MessageBox.Show("Kein Connect zur Quell-DB möglich")
            Exit Sub
        Else
            ' The source field shows path and name joined directly, with no separator added here.
            Me.txt_db_quelle.Text = gibDatenbankpfad() & gibDatenbanknamen()
            Log("Connect zu Quellen DB " & gibDatenbanknamen)
            Me.StatusBar1.Text = "Connect zu Quellen DB " & gibDatenbanknamen()
        End If
        'DB Initialisierung
        DBSwitchToSource()
        'Vorgabe Datumswerte:
        dt_beginn.Value = DateAdd(DateInterval.Day, 1, gibLetztesArchivierungsdatum())
        dt_ende.Value = DateAdd(DateInterval.Day, -1, Me.dt_ende.Value.Date)
    End Sub
    ''' <summary>
    ''' Stops the log, then disconnects the source and then the archive, switching to each before
    ''' calling DBStop.
    ''' </summary>
    Private Sub Form1_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        StopLog()
        DBSwitchToSource()
        DBStop()
        DBSwitchToArchiv()
        DBStop()
    End Sub

    ''' <summary>
    ''' Starts DBReorganisation.exe from the application folder and closes this form without waiting
    ''' for it. Process.Start throws if the file is not found.
    ''' </summary>
    Private Sub Button_Reorg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reorg.Click
        Dim processProg As New Process
        processProg.StartInfo.FileName = IO.Path.Combine(Application.StartupPath, "DBReorganisation.exe")
        processProg.Start()
        Me.Close()
    End Sub
End Class
'####################################################################################

Public Class ClassGruppe
    Private name As String
    Private grp_id As Integer
    ''' <summary>
    ''' Each group starts with its own empty collection. setRessourcenliste replaces the reference
    ''' with the passed collection and does not copy its items.
    ''' </summary>
    Private dieRessourcen As New ClassRessourceCollection

    Function getName() As String
        Return name
    End Function

    Sub setName(ByVal neuerWert As String)
        name = neuerWert
    End Sub

    Function getID() As Integer
        Return grp_id
    End Function

    Sub setID(ByVal neuerWert As Integer)
        grp_id = neuerWert
    End Sub

    Function getRessourcenliste() As ClassRessourceCollection
        Return dieRessourcen
    End Function

    Sub setRessourcenliste(ByVal neuerWert As ClassRessourceCollection)
        dieRessourcen = neuerWert
    End Sub

    Public Overrides Function ToString() As String
        Return getName()
    End Function
End Class
'####################################################################################
' ClassRessource.vb Version 1.0 Stand 21.06.2005


Public Class ClassRessource
    ''' <summary>
    ''' Values for level. isPrimary compares level with PRIMARY, so SECONDARY or any other number
    ''' counts as not primary.
    ''' </summary>
    Public Const PRIMARY As Integer = 1
    Public Const SECONDARY As Integer = 2

    'Eigenschaften einer Ressource
    Private name As String
    Private kategorie As String
    Private farbe As Long
    Private ID As Integer
    Private zeitintervall As Integer
    Private kat_id As Integer
    Private level As Integer
    Private reihenfolge As Integer
    Private anzahlPrimary As Integer

    ''' <summary>
    ''' Each resource starts with an empty primary collection. anzahlPrimary is a separate counter
    ''' that is set by hand, not counted from this collection.
    ''' </summary>
    Private primaryRessourcen As New ClassRessourceCollection

    Public Function getID() As Integer
        getID = ID
    End Function

    Public Sub setID(ByVal newValue As Integer)
        ID = newValue
    End Sub

    Public Function getIntervall() As Integer
        getIntervall = zeitintervall
    End Function

    Public Sub setIntervall(ByVal newValue As Integer)
        zeitintervall = newValue
    End Sub

    Public Function getKat_ID() As Integer
        getKat_ID = kat_id
    End Function

    Public Sub setKat_ID(ByVal newValue As Integer)
        kat_id = newValue
    End Sub

    Public Function getFarbe() As Long
        getFarbe = farbe
    End Function

    Public Sub setFarbe(ByVal newValue As Long)
        farbe = newValue
    End Sub

    Public Function getName() As String
        getName = name
    End Function

    ''' <summary>
    ''' setName returns the name just stored, while setKategorie returns vbNullString, so the two
    ''' setters give callers different results.
    ''' </summary>
    Public Function setName(ByVal neuerName As String) As String
        name = neuerName
        setName = name
    End Function

    Public Function getKategorie() As String
        getKategorie = kategorie
    End Function

    Public Function setKategorie(ByVal neueKategorie As String) As String
        kategorie = neueKategorie
        setKategorie = vbNullString
    End Function

    ''' <summary>
    ''' For example, name "Raum 1" and kategorie "Saal" give "Raum 1, Saal".
    ''' </summary>
    Public Function getNameKat() As String
        getNameKat = name & ", " & kategorie
    End Function

    Public Function getLevel() As Integer
        getLevel = level
    End Function

    Public Sub setLevel(ByVal neuerWert As Integer)
        level = neuerWert
    End Sub

    Public Function getReihenfolge() As Integer
        getReihenfolge = reihenfolge
    End Function

    Public Sub setReihenfolge(ByVal neuerWert As Integer)
        reihenfolge = neuerWert
    End Sub

    Public Function getPrimaryRessourcen() As ClassRessourceCollection
        Return primaryRessourcen
    End Function
    Public Sub setPrimaryRessourcen(ByVal neuerWert As ClassRessourceCollection)
        primaryRessourcen = neuerWert
    End Sub

    Public Function getAnzahlPrimary() As Integer
        Return (anzahlPrimary)
    End Function
    Public Sub setAnzahlPrimary(ByVal neuerWert As Integer)
        anzahlPrimary = neuerWert
    End Sub

    ''' <summary>
    ''' Equality is by ID only. Two resources with the same ID but different names count as equal,
    ''' and the collection's Add relies on this.
    ''' </summary>
    Public Function isEqual(ByVal andereRessource As ClassRessource) As Boolean
        If getID() = andereRessource.getID Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function isPrimary() As Boolean
        If level = ClassRessource.PRIMARY Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Overrides Function ToString() As String
        Return getName()
    End Function

End Class
'####################################################################################
' ClassRessourceCollection .vb Version 1.0 Stand 19.04.2005


Public Class ClassRessourceCollection
    Inherits CollectionBase

    '#########################################################################################################
    'Objecte hinzufügen in Collection
    Sub Add(ByVal aRes As ClassRessource)
            ' Add scans the list linearly. A resource whose ID is already present is skipped
            ' without notice, so the collection holds at most one resource per ID.
            Dim i As Integer
            Dim tmp As ClassRessource
            'Prüfung ob Objekt schon in Collection vorhanden ist
            For i = 0 To List.Count - 1
                tmp = List.Item(i)
                If tmp.isEqual(aRes) Then Exit Sub
            Next
            List.Add(aRes)
    End Sub

    '#########################################################################################################
    'Objekte entfernen aus der Collection
    Sub Remove(ByVal index As Integer)
        ' An out-of-range index shows a message box instead of throwing, and nothing is removed.
        If index > Count - 1 Or index < 0 Then
            MessageBox.Show("Ungültiger Index!", "ClassRessourceCollection Remove(index)")
        Else
            List.RemoveAt(index)
        End If
    End Sub

    ''' <summary>
    ''' Removes only the first resource with exactly this name. If no name matches, nothing happens
    ''' and no message is shown.
    ''' </summary>
    Sub Remove(ByVal name As String)
        Dim i As Integer
        For i = 0 To List.Count - 1
            If Item(i).getName = name Then
                Remove(i)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' List.IndexOf compares with Equals, not isEqual. Because ClassRessource does not override
    ''' Equals, only the same object instance is found, not another one with the same ID.
    ''' </summary>
    Sub Remove(ByVal aRes As ClassRessource)
        If List.IndexOf(aRes) = -1 Then
            MessageBox.Show("Ungültiger Ressource!", "ClassRessourceCollection Remove(classRessource)")
        Else
            List.Remove(aRes)
        End If
    End Sub

    '#########################################################################################################
    'Liefert die Ressource zurueck aus der Collection über Indexnummer
    Function Item(ByVal index As Integer) As ClassRessource
        ' An invalid index throws ArgumentOutOfRangeException here, unlike Remove(index), which
        ' shows a message.
        Return CType(List(index), ClassRessource)
    End Function

    ''' <summary>
    ''' Returns the first resource whose name matches exactly, or Nothing when none does.
    ''' </summary>
    Function Item(ByVal name As String) As ClassRessource
        Dim i As Integer
        Dim tmp As ClassRessource
        For i = 0 To List.Count - 1
            tmp = CType(List(i), ClassRessource)
            If tmp.getName = name Then
                Return CType(List(i), ClassRessource)
            End If
        Next
        Return Nothing
    End Function

End Class
