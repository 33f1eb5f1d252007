''' <summary>
''' Holds settings shared across the program: flags, the names of the configuration, list,
''' table-definition and local database files, INI section and key names, date and time format
''' patterns, and view tab indices. Its functions give the application folder with a trailing
''' backslash, read a "--key value" option from the command line, read the server path from the
''' configuration file and determine the computer name.
''' </summary>
Module ModuleGlobal

    Public DEMO As Boolean = False
    Public Const DEMO_ANZAHL As Int32 = 300

    'Datei mit Einstellungen
    Public Const CFG_DATEI As String = "Kalender.ini"

    'Datei mit SelectStatements + Namen
    Public Const LISTE_DATEI As String = "Eingabeliste.ini"

    'Datei mit Felddefinitionen und Abfragen
    Public Const TABDEFS_DATEI As String = "TabDefs.xml"

    'Lokale Datenbank
    Public Const LOKALEDB_DATEI As String = "LokaleTermine.mdb"

    Public patDatenAusTM As Boolean = True

    'Anwendungsart
    Public istLOKAL As Boolean = False

    'Log
    Public Const PROTOKOLL As Boolean = True

    ''' <summary>
    ''' These are custom .NET format patterns: two-digit day and month with a four-digit or
    ''' two-digit year, and a 24-hour time with minutes.
    ''' </summary>
    Public Const MYDATE As String = "dd.MM.yyyy"
    Public Const MYDATE_SHORT As String = "dd.MM.yy"

    Public Const MYTIME As String = "HH:mm"

    'Zuordnung Tab -> Datentyp
    Public Const TAB_TAG As Int32 = 0
    Public Const TAB_WOCHE As Int32 = 1
    Public Const TAB_MONAT As Int32 = 2

    'Umrechnung der Pixelkoordinaten in Twips
    Public Const FAKTOR_PIXEL_TWIPS As Int32 = 15

    Public Const QUELLE_TM As String = "TurboMed"
    Public Const QUELLE_GDT As String = "GDT"
    Public Const QUELLE_REQUEST As String = "Request"

    Public Const SECTION_PATDATEN As String = "Patientendaten"
    Public Const SECTION_GUIDATEN As String = "Grafikdaten"
    Public Const SECTION_DBDATEN As String = "Datenbank"
    Public Const SECTION_EINGABE As String = "Eingabeliste"
    Public Const SECTION_DRUCKDATEN As String = "Druckdaten"
    Public Const SECTION_AKTUALISIERUNG As String = "Aktualisierung"
    Public Const SECTION_AUSWAHLTAG As String = "AuswahlTag"
    Public Const SECTION_AUSWAHLWOMO As String = "AuswahlWocheMonat"
    Public Const SECTION_SPRACHEN As String = "Sprachen"
    Public Const SECTION_SUCHE As String = "Suche"
    Public Const SECTION_ALLGEMEIN As String = "Allgemein"
    Public Const SECTION_DRUCKALLGEMEIN As String = "DruckenAllgemein"
    Public Const SECTION_DRUCKSUCHE As String = "DruckenSuche"

    Public Const KEY_RANDLINKS As String = "RandLinks"
    Public Const KEY_RANDRECHTS As String = "RandRechts"
    Public Const KEY_RANDOBEN As String = "RandOben"
    Public Const KEY_RANDUNTEN As String = "RandUnten"
    Public Const KEY_ORIENTIERUNG As String = "Orientierung"

    Public Const KEY_SPRACHE As String = "Sprache"

    Public Const KEY_OHNENACHFRAGE As String = "OhneNachfrage"
    Public Const KEY_ANZAHL As String = "Anzahl"
    Public Const KEY_EINTRAG As String = "Eintrag"

    Public Const KEY_QUELLE As String = "Quelle"
    Public Const KEY_INPUT As String = "Input-Datei"
    Public Const KEY_OUTPUT As String = "Output-Datei"
    Public Const KEY_REQUESTPROGRAMM As String = "RequestProgramm"
    Public Const KEY_REQUESTORDER As String = "RequestOrderDatei"
    Public Const KEY_REQUESTANSWER As String = "RequestAntwortDatei"

    Public Const KEY_DATEILOESCHEN As String = "Dateiloeschen"

    Public Const KEY_SPALTENTAG As String = "Spaltenbreite-Tag"
    Public Const KEY_ZEILENTAG As String = "Zeilenhoehe-Tag"
    Public Const KEY_ZEILENWOCHE As String = "Zeilenhoehe-Woche"
    Public Const KEY_ZEILENMONAT As String = "Zeilenhoehe-Monat"

    Public Const KEY_LOKALEDB As String = "lokaleDatenbank"

    Public Const KEY_VORNACHNAME As String = "VorNachname"
    Public Const KEY_MITGEB As String = "Geburtsdatum"
    Public Const KEY_MITPATNR As String = "Patientennummer"
    Public Const KEY_ALSDAUER As String = "Dauer"
    Public Const KEY_NURUHRZEIT As String = "Uhrzeit"

    Public Const KEY_LINIEN As String = "Trennlinien"
    Public Const KEY_KOPFZEILE As String = "Kopfzeile"

    Public Const KEY_MITAKTUALISIERUNG As String = "AktualisierungAn"
    Public Const KEY_AKTUALISIERUNGSWERT As String = "Aktualisierungswert"
    Public Const KEY_MITERINNERUNG As String = "ErinnerungAn"
    Public Const KEY_MITCOREMELDUNG As String = "KernzeitMeldungAn"

    Public Const KEY_INSTALLTYPE As String = "InstallType"

    Public Const KEY_SUCHESTART As String = "Start"
    Public Const KEY_SUCHESTARTZEIT As String = "Startzeit"
    Public Const KEY_SUCHEENDEZEIT As String = "Endezeit"
    Public Const KEY_SUCHINTERVALL As String = "Suchintervall"
    Public Const KEY_TERMININTERVALL As String = "Terminintervall"
    Public Const KEY_MITKERNZEIT As String = "Kernzeit"
    Public Const KEY_MELDUNG As String = "Meldung"

    Private Const INSTALLTYPE_SERVER As String = "Server"
    Private Const INSTALLTYPE_SINGLE As String = "Single"
    Private Const INSTALLTYPE_CLIENT As String = "Client"

    Private Const SERVERPATH As String = "ServerPath"

    Public Const TEMPDATFILE As String = "tempDat.txt"

    Public Const TERMINID As String = "terminid"
    Public Const PATLOAD As String = "loadpatient"
    Public Const JUMPBACK As String = "jumpback"

    Public Function getAppPath() As String
        ' The trailing backslash lets callers append file names directly: a startup path of C:\App
        ' becomes C:\App\, while C:\App\ stays unchanged.
        Dim appPath As String = Application.StartupPath
        If Not Right(appPath, 1) = "\" Then appPath = appPath & "\"
        Return appPath
    End Function

    Private Function getCommand(ByVal key As String) As String
        Dim args As String()
        Dim para As String


        ' Command() returns all arguments as one string, which is split on single spaces, so a
        ' value that contains spaces is cut at its first space.
        para = Command()
        args = Split(para, " ")

        For i As Integer = 0 To args.Length - 1
            ' With the command line "--terminid 42 --jumpback", key terminid gives 42 and key
            ' jumpback gives the empty string because no value follows. A key that is not present
            ' gives Nothing, so callers can tell a missing option from a flag without a value.
            If args(i) = "--" & key Then
                If i + 1 >= args.Length Then Return ""
                If args(i + 1).StartsWith("--") Then Return ""
                Return args(i + 1)
            End If
        Next
        'Key nicht gefunden
        Return Nothing

    End Function
    Private Function getServerpath() As String
        Dim path As String

        ' Reads the ServerPath key from the Datenbank section of Kalender.ini in the application
        ' folder and makes sure the result ends with a backslash.
        path = getSetting(getAppPath() & CFG_DATEI, SECTION_DBDATEN, SERVERPATH)
        If Not path.EndsWith("\") Then path = path & "\"
        Return path
    End Function

    Public Function getComputerName() As String
        ' WScript.Shell is created late-bound, and its Volatile environment supplies CLIENTNAME.
        Dim objWSHShell As Object = CreateObject("WScript.Shell")
        Dim objWSHEnv As Object
        Dim strComputerName As String

        objWSHEnv = objWSHShell.Environment("Volatile")
        strComputerName = objWSHEnv("CLIENTNAME")
        ' An empty CLIENTNAME, or the value Console, falls back to the local machine name.
        If strComputerName = "" Or strComputerName = "Console" Then

            Return SystemInformation.ComputerName
        End If
        Return strComputerName
    End Function

End Module
