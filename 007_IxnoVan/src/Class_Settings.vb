' Exposes the calendar configuration as properties for a PropertyGrid, with the Category and
' Description attributes setting how the grid groups and explains them. Most properties read and
' write named keys through DBSettings_Get and DBSettings_Set, passing either an empty string or
' ThisWorkstationName as the extra argument. Folder and backup paths go through MyRegSettings
' instead, and StartOptionForRDP goes to Kalender.ini in the application path. Getters fall back
' to a fixed default when the stored text is empty or will not parse, so the grid always has a
' value to show. Some setters also copy the new value into Termin_ fields so the display can use
' it without reading the store again.
Imports System.Windows.Forms.Application
Imports System.Drawing
Imports System.ComponentModel
''' <summary>
''' übergibt die Konfiguration für das PropertyGrid.
''' </summary>
''' <remarks></remarks>
<DefaultValueAttribute("  "), DefaultPropertyAttribute("Kalendereinstellungen")> Public Class Class_Settings
    ''' <summary>
    ''' Start value for the number of days, kept only in memory; DaysForINI reads and writes this
    ''' field, and nothing in this class saves it.
    ''' </summary>
    Dim Days As Integer = 7
    ''' <summary>
    ''' Start value for the view name, kept only in memory behind AnsichtForINI and never written to
    ''' any store here.
    ''' </summary>
    Dim Ansicht As String = "Standard"

#Region "Eigenschaften"
    ''' <summary>
    ''' Die Ressourcen einer bestimmten Stunde (z.B. 10:00-11:00) begrenzen.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Global"), Description("Ressourcen auf x Termine in der Stunde begrenzen. Bei Überschreitung wird eine Meldung ausgegeben. Format: RessID1:AnzahlTermine:Überschreiben;RessID2:AnzahlTermine:Überschreiben (1:4:true;2:2:false)")> Public Property Ressourcen_MaxTermineInStunde() As String
        Get
            ' Returns the raw stored text without parsing; from the description,
            ' "1:4:true;2:2:false" means resource 1 allows 4 appointments per hour with override
            ' true, and resource 2 allows 2 with override false. The setter stores the text
            ' unchecked, so the code that reads this string has to handle malformed entries.
            Return DBSettings_Get("GlobalSettings_MaxTermineInStunde", "")
        End Get

        Set(ByVal Value As String)
            DBSettings_Set("GlobalSettings_MaxTermineInStunde", Value, "")
        End Set
    End Property

    ''' <summary>
    ''' ServerUNC
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Pfade"), Description("Pfad zum IxnoVan Programmordner auf dem Server.")> Public Property ServerUNC() As String
        Get
            ' Reading this property has side effects. If the database value is empty, it is first
            ' seeded from MyRegSettings. The database value is then copied back into
            ' MyRegSettings, so both stores match after every read. If both are empty, the result
            ' stays empty.
            If DBSettings_Get("ServerUNC", "") = "" Then
                DBSettings_Set("ServerUNC", MyRegSettings.GetStr("ServerUNC", ""), "")
            End If
            MyRegSettings.SetStr("ServerUNC", DBSettings_Get("ServerUNC", ""))
            Return DBSettings_Get("ServerUNC", "")
        End Get

        Set(ByVal Value As String)
            ' Writes only the database; MyRegSettings catches up the next time the getter runs.
            DBSettings_Set("ServerUNC", Value, "")
        End Set
    End Property

    ''' <summary>
    ''' Ordner auf vorhandene Datenbank analysieren.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Pfade"), Description("Datenbankordner.")> Public Property DBFolder() As String
        Get
            ' Kept in MyRegSettings rather than the database settings. When nothing is stored, the
            ' default is the machine-wide CommonApplicationData folder with "\MivoVex\IxnoVan"
            ' appended.
            Return MyRegSettings.GetStr("DBFolder", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\MivoVex\IxnoVan")
        End Get

        Set(ByVal Value As String)
            MyRegSettings.SetStr("DBFolder", Value)
        End Set
    End Property
    ''' <summary>
    ''' Ordner für die automatischen MySQL-Backups.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("MySQL AutoBackup"), Description("MySQL AutoBackup Folder")> Public Property MySQLAutoBackupFolder() As String
        Get
            ' Empty string when no backup folder has been configured.
            Return MyRegSettings.GetStr("MySQLAutoBackupFolder", "")
        End Get

        Set(ByVal Value As String)
            MyRegSettings.SetStr("MySQLAutoBackupFolder", Value)
        End Set
    End Property

    ''' <summary>
    ''' MySQL Backupname
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DescriptionAttribute("MySQL AutoBackup File"), CategoryAttribute("MySQL AutoBackup")> Public Property MySQLAutoBackupFile() As String
        Get
            ' Empty string when no backup file name has been configured.
            Return MyRegSettings.GetStr("MySQLAutoBackupFile", "")
        End Get

        Set(ByVal Value As String)
            MyRegSettings.SetStr("MySQLAutoBackupFile", Value)
        End Set
    End Property

    ''' <summary>
    ''' Soll in der Schnellsuche nur ab Heute gefunden werden?
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Quicksearch"), Description("Sollen in der Schnellsuche nur Termine ab heute berücksichtigt werden?")> Public Property QuicksearchNurAbHeute() As Boolean
        Get
            Try
                ' An empty value gives False. Boolean.Parse accepts "True" or "False" in any
                ' letter case, and any other text throws, which the Catch also turns into False.
                ' The setter writes CStr(value), which is "True" or "False", so values saved here
                ' always parse back.
                Dim stre As String = DBSettings_Get("QuicksearchNurAbHeute", ThisWorkstationName)
                If stre = "" Then
                    Return False
                Else
                    Return Boolean.Parse(stre)
                End If
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal value As Boolean)
            ' Stored with ThisWorkstationName as the extra argument, like the other display and
            ' window options below.
            DBSettings_Set("QuicksearchNurAbHeute", CStr(value), ThisWorkstationName)

        End Set
    End Property
    ''' <summary>
    ''' Schwarze Schrift für die Termine?
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Termine"), Description("Soll die Schriftfarbe der Termine immer schwarz sein?")> Public Property TerminForecolorIsBlack() As Boolean
        Get
            Try
                ' Same read pattern as QuicksearchNurAbHeute: empty or unparsable text gives
                ' False.
                Dim stre As String = DBSettings_Get("TerminForecolorIsBlack", ThisWorkstationName)
                If stre = "" Then
                    Return False
                Else
                    Return Boolean.Parse(stre)
                End If
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("TerminForecolorIsBlack", CStr(value), ThisWorkstationName)
            ' Also updates the Termin_ForecolorIsBlack field used by the display. The getter does
            ' not touch that field, so it changes only when this setter runs.
            Termin_ForecolorIsBlack = value
        End Set
    End Property
    ''' <summary>
    ''' Hoher Farbkontrast für die Anzeige?
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Termine"), Description("Die Anzeige wird kontrastreicher dargestellt?")> Public Property TerminHoherKontrast() As Boolean
        Get
            Try
                Dim stre As String = DBSettings_Get("TerminHoherKontrast", ThisWorkstationName)
                ' Unlike the options above, an empty value defaults to True here. Text that fails
                ' to parse still falls to the Catch and gives False.
                If stre = "" Then
                    'MivoVex Style
                    Return True
                Else
                    Return Boolean.Parse(stre)
                End If
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("TerminHoherKontrast", CStr(value), ThisWorkstationName)
            ' Keeps the Termin_HoherKontrast field in step with the saved value.
            Termin_HoherKontrast = value
        End Set
    End Property
    ''' <summary>
    ''' Sollen die Termine am heutigen Tag genauso angezeigt werden, wie als jeder andere Tag?
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Termine"), Description("Die Anzeige für den heutigen Tag wird wie alle anderen Tage dargetellt?")> Public Property TerminHeuteWieAlleTage() As Boolean
        Get
            Try
                Dim stre As String = DBSettings_Get("TerminHeuteWieAlleTage", ThisWorkstationName)
                ' Same rule as TerminHoherKontrast: unset means True, unparsable text means False.
                If stre = "" Then
                    'MivoVex Style
                    Return True
                Else
                    Return Boolean.Parse(stre)
                End If
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("TerminHeuteWieAlleTage", CStr(value), ThisWorkstationName)
            ' Keeps the Termin_HeuteWieAlleTage field in step with the saved value.
            Termin_HeuteWieAlleTage = value
        End Set
    End Property
    ''' <summary>
    ''' Terminschrift Größe einstellen
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Termine"), Description("Terminschrift Höhe?")> Public Property TerminFontSize() As Single
        Get
            Try
                Dim stre As String = DBSettings_Get("TerminFontSize", ThisWorkstationName)
                ' When no size is stored, the getter also sets Termin_FontSize to 10, so the
                ' display field has a value even if the setter never ran. Single.Parse uses the
                ' current culture, which is the same culture CStr uses in the setter, so a value
                ' like 10.5 reads back as it was written on the same machine.
                If stre = "" Then
                    Termin_FontSize = 10
                    Return 10
                Else
                    Return Single.Parse(stre)
                End If
            Catch ex As Exception
                ' Parse failure returns 10 but, unlike the empty case, leaves Termin_FontSize as
                ' it was.
                Return 10
            End Try
        End Get
        Set(ByVal value As Single)
            DBSettings_Set("TerminFontSize", CStr(value), ThisWorkstationName)
            ' CInt rounds half to even, so the display field gets whole numbers: 10.5 becomes 10
            ' and 11.5 becomes 12. The stored text keeps the fraction, so the getter still returns
            ' 10.5.
            Termin_FontSize = CInt(value)
        End Set
    End Property
    ''' <summary>
    ''' Öffnen eines Termins per Doppelklick
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Termine"), Description("Doppelklick öffnet den Patienten und nicht den Termin?")> Public Property TerminPatAufrufPerDoppelklick() As Boolean
        Get
            Try
                ' The stored key is "TerminQMedPatAufrufPerDoppelklick", not the property name.
                ' Renaming the key would make existing saved values read as False.
                Dim stre As String = DBSettings_Get("TerminQMedPatAufrufPerDoppelklick", ThisWorkstationName)
                If stre = "" Then
                    Return False
                Else
                    Return Boolean.Parse(stre)
                End If
            Catch ex As Exception
                Return False
            End Try
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("TerminQMedPatAufrufPerDoppelklick", CStr(value), ThisWorkstationName)
        End Set
    End Property

    ''' <summary>
    ''' Anzahl der angezeigten Tage beim Start
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DaysForINI() As Integer
        Get
            ' Has no Category attribute, so a PropertyGrid lists it under its default category;
            ' the value only lives as long as this instance.
            Return Days
        End Get
        Set(ByVal value As Integer)
            Days = value
        End Set
    End Property

    ''' <summary>
    ''' In-memory view name with no attributes, backed by the Ansicht field and never persisted
    ''' here.
    ''' </summary>
    Public Property AnsichtForINI() As String
        Get
            Return Ansicht
        End Get
        Set(ByVal value As String)
            Ansicht = value
        End Set
    End Property
    ''' <summary>
    ''' Start verzögern bei langsamen RDP-Verbindungen.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Formularoptionen"), Description("Verhindert Bildschirmflackern bei langsamen RDP-Verbindungen.")> Public Property StartOptionForRDP() As Boolean
        Get
            Dim back As Boolean
            Try
                ' Reads section "Allgemein" of Kalender.ini in getAppPath(). If reading or
                ' converting fails, the Catch writes "False" back to the file, so a broken entry
                ' is replaced with a valid one and later reads find it.
                back = Convert.ToBoolean(getSetting(getAppPath() & "Kalender.ini", "Allgemein", "StartOptionForRDP"))

            Catch ex As Exception
                setSetting(getAppPath() & "Kalender.ini", "Allgemein", "StartOptionForRDP", "False")
                back = False
            End Try
            Return back

        End Get
        Set(ByVal value As Boolean)
            ' CStr(value) writes "True" or "False", which Convert.ToBoolean reads back.
            setSetting(getAppPath() & "Kalender.ini", "Allgemein", "StartOptionForRDP", CStr(value))
        End Set
    End Property
    ''' <summary>
    ''' Startposition des Fensters für den Kalender.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Formularoptionen"), Description("An welcher Position soll der Kalender gestartet werden (Autowert)")> Public Property FormLocation() As Point

        Get
            Dim sizeX, sizeY As Integer
            Try
                ' Each coordinate falls back on its own. CInt on empty or non-numeric text throws,
                ' giving X = 640 while Y may still come from the store. CInt rounds numeric text,
                ' so "12.6" gives 13.
                sizeX = CInt(DBSettings_Get("FormLocationX", ThisWorkstationName))
            Catch ex As Exception
                sizeX = 640
            End Try
            Try
                sizeY = CInt(DBSettings_Get("FormLocationY", ThisWorkstationName))
            Catch ex As Exception
                sizeY = 480
            End Try
            Dim AG As New Point(sizeX, sizeY)
            Return AG
        End Get

        Set(ByVal value As Point)
            ' X and Y are saved under two separate keys, so a failure between the two calls can
            ' leave a mixed position.
            DBSettings_Set("FormLocationX", CStr(value.X), ThisWorkstationName)
            DBSettings_Set("FormLocationY", CStr(value.Y), ThisWorkstationName)


        End Set
    End Property
    ''' <summary>
    ''' Startgröße für das Fenster des Kalenders
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Formularoptionen"), Description("Mit welcher Größe soll der Kalender gestartet werden (Autowert)")> Public Property FormSize() As Size
        Get
            Dim sizeW, sizeH As Integer
            Try
                ' Same per-value fallback as FormLocation, giving a default size of 640 by 480
                ' when nothing valid is stored.
                sizeW = CInt(DBSettings_Get("FormSizeW", ThisWorkstationName))
            Catch ex As Exception
                sizeW = 640
            End Try
            Try
                sizeH = CInt(DBSettings_Get("FormSizeH", ThisWorkstationName))
            Catch ex As Exception
                sizeH = 480
            End Try
            Dim AG As New Size(sizeW, sizeH)
            Return AG
        End Get
        Set(ByVal value As Size)
            ' Width and height are saved under two separate keys.
            DBSettings_Set("FormSizeW", CStr(value.Width), ThisWorkstationName)
            DBSettings_Set("FormSizeH", CStr(value.Height), ThisWorkstationName)
        End Set
    End Property

    ''' <summary>
    ''' Fensterstatus für den Kalender beim Start
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DescriptionAttribute("Status des Fensters wie der Kalender gestartet werden soll. (normal, maximized, minimized)"), CategoryAttribute("Formularoptionen")> Public Property WindowState() As Integer
        Get
            ' WindowAllwaysMaximized overrides any stored state. The FormWindowState enum is
            ' returned as an Integer, where Normal is 0, Minimized is 1 and Maximized is 2.
            If Me.WindowAllwaysMaximized = True Then
                Return System.Windows.Forms.FormWindowState.Maximized
            End If
            ' The default 2 equals FormWindowState.Maximized, so a missing or unparsable state
            ' also opens maximized.
            Dim back As Integer = 2
            Try
                back = Integer.Parse(DBSettings_Get("WindowState", ThisWorkstationName))
            Catch ex As Exception
                back = 2
            End Try
            Return back
        End Get

        Set(ByVal value As Integer)
            DBSettings_Set("WindowState", CStr(value), ThisWorkstationName)
        End Set
    End Property

    ''' <summary>
    ''' Kalender im Vollbild starten?
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Formularoptionen"), Description("Soll der Kalender immer im Vollbild (maximized) gestartet werden?")> Public Property WindowAllwaysMaximized() As Boolean
        Get
            Dim back As Boolean = False
            Try
                ' The key is "FormAllwaysMaximized". A missing or invalid value throws in
                ' Boolean.Parse and the Catch returns True. A workstation with no saved setting
                ' therefore starts maximized, and the WindowState getter then ignores any stored
                ' state.
                back = Boolean.Parse(DBSettings_Get("FormAllwaysMaximized", ThisWorkstationName))
            Catch ex As Exception
                back = True
            End Try
            Return back
        End Get
        Set(ByVal value As Boolean)
            ' value.ToString writes "True" or "False", which Boolean.Parse reads back.
            DBSettings_Set("FormAllwaysMaximized", value.ToString, ThisWorkstationName)
        End Set
    End Property
    ''' <summary>
    ''' Größe für die Anzeige nur S
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Formularoptionen"), Description("Startwert Breite S für die Anzeige?")> Public Property Breite_S() As Boolean
        Get
            ' One of four width flags (S, M, L, XL), each stored under its own key and defaulting
            ' to False. This class does not keep them mutually exclusive, so several can be True
            ' at once.
            Dim back As Boolean = False
            Try
                back = Boolean.Parse(DBSettings_Get("Breite_S", ThisWorkstationName))
            Catch ex As Exception
                back = False
            End Try
            Return back
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("Breite_S", value.ToString, ThisWorkstationName)
        End Set
    End Property
    ''' <summary>
    ''' Breite für die Anzeige nur M.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Formularoptionen"), Description("Startwert Breite M für die Anzeige?")> Public Property Breite_M() As Boolean
        Get
            ' Width flag M; same storage and False default as Breite_S.
            Dim back As Boolean = False
            Try
                back = Boolean.Parse(DBSettings_Get("Breite_M", ThisWorkstationName))
            Catch ex As Exception
                back = False
            End Try
            Return back
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("Breite_M", value.ToString, ThisWorkstationName)
        End Set
    End Property
    ''' <summary>
    ''' Breite für die Anzeige nur L
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Formularoptionen"), Description("Startwert Breite L für die Anzeige?")> Public Property Breite_L() As Boolean
        Get
            ' Width flag L; same storage and False default as Breite_S.
            Dim back As Boolean = False
            Try
                back = Boolean.Parse(DBSettings_Get("Breite_L", ThisWorkstationName))
            Catch ex As Exception
                back = False
            End Try
            Return back
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("Breite_L", value.ToString, ThisWorkstationName)
        End Set
    End Property
    ''' <summary>
    ''' Breite für die Anzeige nur XL
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DescriptionAttribute("Startwert Breite XL für die Anzeige?"), CategoryAttribute("Formularoptionen")> Public Property Breite_XL() As Boolean
        Get
            ' Width flag XL; same storage and False default as Breite_S.
            Dim back As Boolean = False
            Try
                back = Boolean.Parse(DBSettings_Get("Breite_XL", ThisWorkstationName))
            Catch ex As Exception
                back = False
            End Try
            Return back
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("Breite_XL", value.ToString, ThisWorkstationName)
        End Set
    End Property

    ''' <summary>
    ''' Höhe der Anzeige nur S
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DescriptionAttribute("Startwert Hoehe S für die Anzeige?"), CategoryAttribute("Formularoptionen")> Public Property Hoehe_S() As Boolean
        Get
            ' One of four height flags (S, M, L, XL), stored and defaulted like the width flags
            ' and also independent of one another.
            Dim back As Boolean = False
            Try
                back = Boolean.Parse(DBSettings_Get("Hoehe_S", ThisWorkstationName))
            Catch ex As Exception
                back = False
            End Try
            Return back
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("Hoehe_S", value.ToString, ThisWorkstationName)
        End Set
    End Property
    ''' <summary>
    ''' Höhe der Anzeige nur M.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Formularoptionen"), Description("Startwert Hoehe M für die Anzeige?")> Public Property Hoehe_M() As Boolean
        Get
            ' Height flag M; same pattern as Hoehe_S.
            Dim back As Boolean = False
            Try
                back = Boolean.Parse(DBSettings_Get("Hoehe_M", ThisWorkstationName))
            Catch ex As Exception
                back = False
            End Try
            Return back
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("Hoehe_M", value.ToString, ThisWorkstationName)
        End Set
    End Property
    ''' <summary>
    ''' Höhe der Anzeige nur L
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DescriptionAttribute("Startwert Hoehe L für die Anzeige?"), CategoryAttribute("Formularoptionen")> Public Property Hoehe_L() As Boolean
        Get
            ' Height flag L; same pattern as Hoehe_S.
            Dim back As Boolean = False
            Try
                back = Boolean.Parse(DBSettings_Get("Hoehe_L", ThisWorkstationName))
            Catch ex As Exception
                back = False
            End Try
            Return back
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("Hoehe_L", value.ToString, ThisWorkstationName)
        End Set
    End Property
    ''' <summary>
    ''' Höhe der Anzeige nur XL
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DescriptionAttribute("Startwert Hoehe XL für die Anzeige?"), CategoryAttribute("Formularoptionen")> Public Property Hoehe_XL() As Boolean
        Get
            ' Height flag XL; same pattern as Hoehe_S.
            Dim back As Boolean = False
            Try
                back = Boolean.Parse(DBSettings_Get("Hoehe_XL", ThisWorkstationName))
            Catch ex As Exception
                back = False
            End Try
            Return back
        End Get
        Set(ByVal value As Boolean)
            DBSettings_Set("Hoehe_XL", value.ToString, ThisWorkstationName)
        End Set
    End Property

    ''' <summary>
    ''' Position des Splitters.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Kalenderdarstellung"), Description("An welcher Position ist der Splitter?")> Public Property SplitterDistance() As Integer
        Get
            ' The -1 start value is always overwritten. A valid stored number is returned as is,
            ' and a missing or bad value gives 0, so callers get 0 when no splitter position has
            ' been saved.
            Dim back As Integer = -1
            Try
                back = Integer.Parse(DBSettings_Get("SplitterDistance", ThisWorkstationName))
            Catch ex As Exception
                back = 0
            End Try
            Return back
        End Get
        Set(ByVal value As Integer)
            DBSettings_Set("SplitterDistance", CStr(value), ThisWorkstationName)
        End Set
    End Property
    ''' <summary>
    ''' Welche Anzahl der Tage soll angezeigt werden?
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <CategoryAttribute("Kalenderdarstellung"), Description("Wie viele Tage sollen beim Start angezeigt werden?")> Public Property AnzahlTageAnzeigen() As Integer
        Get
            ' The -1 start value is always replaced either by the parsed number or, on failure, by
            ' 7.
            Dim back As Integer = -1
            Try
                back = Integer.Parse(DBSettings_Get("AnzahlTageAnzeigen", ThisWorkstationName))
            Catch ex As Exception
                back = 7
            End Try
            ' Only 1, 7, 14 and 31 pass, and every other stored number is returned as 7. For
            ' example, a stored "10" reads back as 7, even though the setter would have saved 10
            ' as 7 anyway.
            If Not (back = 1 Or back = 7 Or back = 14 Or back = 31) Then
                Return 7
            Else
                Return back
            End If

        End Get

        Set(ByVal value As Integer)
            ' Snaps any number to one of the four allowed counts before saving. Values up to 4
            ' become 1, 5 to 13 become 7, 14 to 30 become 14, and 31 or more become 31. So 0 or a
            ' negative number saves "1", 10 saves "7", 20 saves "14" and 40 saves "31". The getter
            ' accepts each of these without change.
            Select Case value
                Case Is <= 1
                    DBSettings_Set("AnzahlTageAnzeigen", "1", ThisWorkstationName)
                Case 2, 3, 4
                    DBSettings_Set("AnzahlTageAnzeigen", "1", ThisWorkstationName)
                Case 5
                    DBSettings_Set("AnzahlTageAnzeigen", "7", ThisWorkstationName)
                Case 6
                    DBSettings_Set("AnzahlTageAnzeigen", "7", ThisWorkstationName)
                Case 7
                    DBSettings_Set("AnzahlTageAnzeigen", "7", ThisWorkstationName)
                Case 8, 9, 10, 11, 12, 13
                    DBSettings_Set("AnzahlTageAnzeigen", "7", ThisWorkstationName)
                Case 14
                    DBSettings_Set("AnzahlTageAnzeigen", "14", ThisWorkstationName)
                Case 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30
                    DBSettings_Set("AnzahlTageAnzeigen", "14", ThisWorkstationName)
                Case 31
                    DBSettings_Set("AnzahlTageAnzeigen", "31", ThisWorkstationName)
                Case Is >= 32
                    DBSettings_Set("AnzahlTageAnzeigen", "31", ThisWorkstationName)
                Case Else
                    DBSettings_Set("AnzahlTageAnzeigen", "7", ThisWorkstationName)
            End Select


        End Set
    End Property
#End Region

End Class
