' Drives the calendar form's periodic work, keeps its scrolling panels aligned and moves its
' display settings to and from the settings store. One timer redraws the clock panel and calls
' Aktualisieren once startup has finished. Another timer rebuilds today's reminder list from the
' global appointment collection and opens a FormErinnern window once per appointment ID. The
' scroll handlers copy the calendar panel's offset to the header, date and time panels, and the
' mouse handlers record the pointer position. The settings methods read and write string values
' through DBSettings_Get and DBSettings_Set, using defaults when a value is empty.
Imports Qios.DevSuite.Components.Ribbon
Imports Qios.DevSuite.Components

Partial Public Class FormKalenderV2
    Inherits QRibbonForm
#Region "Members"

#End Region

#Region "Timer"

    ''' <summary>
    ''' The clock panel is redrawn on every tick, outside the Try, so the clock line keeps moving
    ''' even if Aktualisieren fails. Aktualisieren waits until StartFinished is set. Any exception
    ''' is shown in a message box and swallowed, so the timer keeps ticking.
    ''' </summary>
    Private Sub TimerAkt_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAkt.Tick
        Panel_LineMousePos_Uhr.Refresh()

        Try
            If StartFinished Then
                Aktualisieren()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler: TimerAkt_Tick()" & vbCrLf & vbCrLf & "Der Fehlercode wurde NICHT in die Zwischenablage kopiert. ")
        End Try
    End Sub

    Private Sub Timer_BackgroundBMP_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_BackgroundBMP.Tick

    End Sub

    ''' <summary>
    ''' The reminder list is rebuilt from scratch on every tick, not only when the day changes. An
    ''' appointment is kept only when its getErinnern value is non-zero and its start date falls on
    ''' today's date. The dates are compared as short date strings, so the time of day is ignored.
    ''' </summary>
    Private Sub TimerErinnern_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerErinnern.Tick
        ' Nur bei neuen tag
        alleTermineMitErinnerungHeute = New ArrayList


        ' EinmalPro Tag durchlaufen
        For Each Terminn As ClassTermin In Module_CompleteAppList.colAlleTermine_pub
            If Terminn.getErinnern <> 0 Then
                ' Alle termine holen die heute anzeigen
                If Terminn.getDatumVon.ToShortDateString = DateTime.Now.ToShortDateString Then
                    ' Termin kann mehrmals in mehreren listen sein, nur daten immer aus Termine listen, und nicht mehrfach hinzufügen
                    alleTermineMitErinnerungHeute.Add(Terminn)
                End If
            End If
        Next



        ' The list is sorted with ClassTerminComparer before any windows are opened, so windows
        ' that become due on the same tick open in the comparer's order.
        alleTermineMitErinnerungHeute.Sort(New ClassTerminComparer)

        ' Alle Termine durchlaufen und checken ob Zeit gekommen ist und dann Zeige bzw. entferne
        For i As Integer = 0 To alleTermineMitErinnerungHeute.Count - 1

            Dim thisTermin As ClassTermin = DirectCast(alleTermineMitErinnerungHeute.Item(i), ClassTermin)


            ' This is the number of minutes from now until the start time, shifted by
            ' getWiederErinnernZeit. Example: a 10:00 appointment with a shift of 0 and
            ' getErinnernZeit 15 gives 10 at 9:50, so it is shown; it gives 20 at 9:40, so it is
            ' not shown. At 10:00 the value is 0, which the strict > 0 excludes.
            Dim abstandInMinuten As Long = DateDiff(DateInterval.Minute, Now, thisTermin.getDatumVon.AddMinutes(thisTermin.getWiederErinnernZeit))
            If abstandInMinuten > 0 AndAlso abstandInMinuten < thisTermin.getErinnernZeit Then
                ' Nicht löschen, die singal fenster rufen ihn selbst ab
                If Not isOpen(thisTermin.getID) Then

                    ' Eine Liste aller Geöffnter Termine erstellen, ansonsten kommt der Formotherwindow immer wieder
                    addRemindWindow(thisTermin.getID)
                    ' Each window gets its own appointment through setTermin before Show. TopMost
                    ' is set after Show, so the window stays above other windows.
                    Dim erinnern As New FormErinnern
                    erinnern.setTermin(thisTermin)
                    erinnern.Show()
                    erinnern.TopMost = True
                End If
            End If
        Next

    End Sub
#End Region

#Region "Panels"
    ''' <summary>
    ''' Reading AutoScrollPosition returns negative offsets, but setting it expects positive ones,
    ''' hence each * -1. The header and date panels follow only the horizontal offset, and the time
    ''' panel follows only the vertical one.
    ''' </summary>
    Private Sub Panel_Kalender_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Panel_Kalender.Scroll
        Panel_Ueberschrift.AutoScrollPosition = New Point(Panel_Kalender.AutoScrollPosition.X * -1, 0)
        Panel_Ueb_datum.AutoScrollPosition = New Point(Panel_Kalender.AutoScrollPosition.X * -1, 0)


        Panel_Uhrzeit.AutoScrollPosition = New Point(0, Panel_Kalender.AutoScrollPosition.Y * -1)


        ' The current offsets are saved in ScrollStateX and ScrollStateY so other code on the form
        ' can reuse the scroll state.
        ScrollStateY = Panel_Kalender.AutoScrollPosition.Y
        ScrollStateX = Panel_Kalender.AutoScrollPosition.X


        ' The time panel may not scroll as far as the calendar, for example if its range ends at
        ' -480 while the calendar reaches -500. In that case the calendar is pulled back to the
        ' time panel's offset, so the hour rows stay level with the grid.
        If Panel_Kalender.AutoScrollPosition.Y <> Panel_Uhrzeit.AutoScrollPosition.Y Then
            Panel_Kalender.AutoScrollPosition = New Point(Panel_Kalender.AutoScrollPosition.X, Panel_Uhrzeit.AutoScrollPosition.Y * -1)
        End If

    End Sub
    ''' <summary>
    ''' Wheel scrolling does not raise Scroll here, so the time panel is synced vertically again.
    ''' The horizontal panels are left as they are.
    ''' </summary>
    Private Sub Panel_Kalender_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Kalender.MouseWheel
        Panel_Uhrzeit.AutoScrollPosition = New Point(0, Panel_Kalender.AutoScrollPosition.Y * -1)
    End Sub

    ''' <summary>
    ''' The last pointer coordinates over the header picture box are kept in form fields for other
    ''' handlers to read.
    ''' </summary>
    Private Sub PicBox_Ueberschrift_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicBox_Ueberschrift.MouseMove
        AMPx_U_D = e.X
        AMPy_U_D = e.Y
    End Sub

    Private Sub PicBox_Kalender_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicBox_Kalender.MouseMove
        AMPx_K = e.X
        AMPy_K = e.Y
    End Sub

#End Region

#Region "Settings"

    ''' <summary>
    ''' Global settings are stored with an empty second argument to DBSettings_Get. An empty result
    ''' counts as "not stored" and selects the default. Data is reset to "" after each read so that
    ''' a value cannot carry over from one setting to the next.
    ''' </summary>
    Public Sub LoadINIGlobalSetting()

        Dim Data As String = ""

        Data = DBSettings_Get("GlobalSettings_FeiertageAnzeigen_bool", "")
        If Data = "" Then
            Grid_FeiertageAnzeigen = True
        Else
            Grid_FeiertageAnzeigen = CType(Data, Boolean)
        End If
        Data = "" 'clear



        Data = DBSettings_Get("GlobalSettings_HintergrundDeaktivieren_bool", "")
        If Data = "" Then
            Grid_HintergrundDeaktivieren = True
        Else
            Grid_HintergrundDeaktivieren = CType(Data, Boolean)
        End If
        Data = "" 'clear



        Data = DBSettings_Get("GlobalSettings_ErlaubteFeiertage_str", "")
        If Data = "" Then
            Grid_ErlaubteFeiertage_str = "4. Advent,3. Advent,2. Advent,1. Advent,Neujahr,Maifeiertag,Tag der Deutschen Einheit,1. Weihnachtstag,2. Weihnachtstag,Silvester,Ostersonntag,Ostermontag,Karfreitag,Pfingstsonntag,Pfingstmontag"
        Else
            Grid_ErlaubteFeiertage_str = Data
        End If
        Data = "" 'clear

        ' The value is parsed through Int64 and then narrowed with CInt. Text that cannot be
        ' parsed falls back to 7, just as a missing value does.
        Data = DBSettings_Get("GlobalSettings_FeiertagsTerminStartUhr_int", "")
        If Data = "" Then
            Grid_FeiertagsTerminStartUhr = 7
        Else
            Try
                Grid_FeiertagsTerminStartUhr = CInt(Convert.ToInt64(Data))
            Catch ex As Exception
                Grid_FeiertagsTerminStartUhr = 7
            End Try

        End If
        Data = "" 'clear


        Data = DBSettings_Get("GlobalSettings_FeiertagsTerminEndeUhr_int", "")
        If Data = "" Then
            Grid_FeiertagsTerminEndeUhr = 19
        Else
            Try


                Grid_FeiertagsTerminEndeUhr = CType(Data, Integer)
            Catch ex As Exception
                Grid_FeiertagsTerminEndeUhr = 19
            End Try
        End If
        Data = "" 'clear

        Data = DBSettings_Get("globalSettings_UhrzeitAddOn_bool", "")
        If Data = "" Then
            Grid_UhrzeitAddOn = True
        Else
            Grid_UhrzeitAddOn = CType(Data, Boolean)
        End If
        Data = "" 'clear

        ' The font name and size are read separately and combined into a single Font at the end. A
        ' missing name gives Arial, and a missing or unparseable size gives 8.25.
        Dim FontName As String
        Dim FontHeigt As Double

        Data = DBSettings_Get("globalSettings_UhrzeitAddOnFontName_str", "")
        If Data = "" Then
            FontName = "Arial"
        Else
            FontName = Data
        End If
        Data = "" 'clear

        Data = DBSettings_Get("globalSettings_UhrzeitAddOnFontHeight_int", "")
        If Data = "" Then
            FontHeigt = 8.25
        Else
            Try
                FontHeigt = Convert.ToDouble(Data)
            Catch ex As Exception
                FontHeigt = 8.25
            End Try

        End If

        ' CSng narrows the parsed Double to the Single size that Font expects.
        Grid_UhrzeitAddOnFont = New Font(FontName, CSng(FontHeigt))
        Data = "" 'clear

        ' werte die für einen tag ausgewertet wurden aus total aufaddieren und hier setzen. Wir brauchen die bei jeder Neu Anzeige. Das ist memory In
        Grid_ErlaubteFeiertageDesJahres = GetErlaubteFeiertageFromJahr(Date.Now.Year)


    End Sub
    ''' <summary>
    ''' Writes the same global keys with the same empty second argument that LoadINIGlobalSetting
    ''' reads. Booleans are stored through ToString, and the font is split back into its family name
    ''' and its size.
    ''' </summary>
    Public Sub SaveINIGlobalSettings()
        DBSettings_Set("GlobalSettings_FeiertageAnzeigen_bool", Grid_FeiertageAnzeigen.ToString, "")
        DBSettings_Set("GlobalSettings_HintergrundDeaktivieren_bool", Grid_HintergrundDeaktivieren.ToString, "")
        DBSettings_Set("GlobalSettings_ErlaubteFeiertage_str", Grid_ErlaubteFeiertage_str, "")
        DBSettings_Set("GlobalSettings_FeiertagsTerminStartUhr_int", CStr(Grid_FeiertagsTerminStartUhr), "")
        DBSettings_Set("GlobalSettings_FeiertagsTerminEndeUhr_int", CStr(Grid_FeiertagsTerminEndeUhr), "")
        DBSettings_Set("GlobalSettings_UhrzeitAddOn_bool", Grid_UhrzeitAddOn.ToString, "")
        DBSettings_Set("GlobalSettings_UhrzeitAddOnFontName_str", Grid_UhrzeitAddOnFont.FontFamily.Name, "")
        DBSettings_Set("GlobalSettings_UhrzeitAddOnFontHeight_int", CStr(Grid_UhrzeitAddOnFont.Size), "")

    End Sub

    ''' <summary>
    ''' Each key is built as "SettingsDays:" &amp; Days &amp; ":" &amp; Ansicht &amp; suffix and
    ''' stored per ThisWorkstationName. For example, Days 5 and Ansicht "A" give
    ''' "SettingsDays:5:ARasterInStunde_int". Every view and day count therefore keeps its own
    ''' values on each workstation.
    ''' </summary>
    Public Sub LoadINIGridSettingByDay(ByVal Days As Integer, ByVal Ansicht As String)
        Dim Data As String = ""
        Dim Temp1 As Long = -1
        Dim Temp2 As Integer = -1
        Dim Temp3 As Single = -1
        Dim Temp4 As Decimal = 1


        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "RessourceAnzeigen_bool", ThisWorkstationName)
        If Data = "" Then
            Grid_RessourceAnzeigen = False
        Else
            Grid_RessourceAnzeigen = CType(Data, Boolean)
        End If
        Data = "" 'clear

        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "UhrAnzeigen_bool", ThisWorkstationName)
        If Data = "" Then
            Grid_UhrAnzeigen = False
        Else
            Grid_UhrAnzeigen = CType(Data, Boolean)
        End If
        Data = "" 'clear

        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "DatumAnzeigen_bool", ThisWorkstationName)
        If Data = "" Then
            Grid_DatumAnzeigen = False
        Else
            Grid_DatumAnzeigen = CType(Data, Boolean)
        End If
        Data = "" 'clear


        ' Only this width value is parsed inside Try, so bad text gives 0.2 as well as missing
        ' text does. The Temp variables are set back to -1 after each use, which does not change
        ' any result.
        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "BalkenbreiteInProzentL_dbl", ThisWorkstationName)
        Try
            If Data = "" Then
                Grid_BalkeBreiteInProzentL = 0.2F
            Else
                Temp3 = CSng(System.Convert.ToDouble(Data))
                Grid_BalkeBreiteInProzentL = Temp3
            End If
        Catch ex As Exception
            Grid_BalkeBreiteInProzentL = 0.2F
        End Try
        Data = "" 'clear
        Temp3 = -1


        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "BalkenbreiteInProzentR_dbl", ThisWorkstationName)
        If Data = "" Then
            Grid_BalkeBreiteInProzentR = 0
        Else
            Temp3 = System.Convert.ToSingle(Data)
            Grid_BalkeBreiteInProzentR = Temp3
        End If
        Data = "" 'clear
        Temp3 = -1
        ' Defaults for missing values: 1 bar, 4 grid steps per hour, 0 time labels, style 0, and
        ' display from 7 to 20.
        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "AnzahlTerminBalken_int", ThisWorkstationName)
        If Data = "" Then
            Grid_AnzahlTerminBalken = 1
        Else
            Temp2 = System.Convert.ToInt32(Data)
            Grid_AnzahlTerminBalken = Temp2
        End If
        Data = "" 'clear
        Temp2 = -1

        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "RasterInStunde_int", ThisWorkstationName)
        If Data = "" Then
            Grid_RasterInStunde = 4
        Else
            Temp2 = System.Convert.ToInt32(Data)
            Grid_RasterInStunde = Temp2
        End If
        Data = "" 'clear
        Temp2 = -1
        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "UhrzeitAnzahlInStunde_int", ThisWorkstationName)
        If Data = "" Then
            Grid_UhrzeitAnzahlInStunde = 0
        Else
            Temp2 = System.Convert.ToInt32(Data)
            Grid_UhrzeitAnzahlInStunde = Temp2
        End If
        Data = "" 'clear
        Temp2 = -1
        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "Style_int", ThisWorkstationName)
        If Data = "" Then
            Grid_Style = 0
        Else
            Temp2 = System.Convert.ToInt32(Data)
            Grid_Style = Temp2
        End If
        Data = "" 'clear
        Temp2 = -1

        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "StartUhrAnzeige_int", ThisWorkstationName)
        If Data = "" Then
            Grid_StartUhrAnzeige = 7
        Else
            Temp2 = System.Convert.ToInt32(Data)
            Grid_StartUhrAnzeige = Temp2
        End If
        Data = "" 'clear
        Temp2 = -1

        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "EndeUhrAnzeige_int", ThisWorkstationName)
        If Data = "" Then
            Grid_EndeUhrAnzeige = 20
        Else
            Temp2 = System.Convert.ToInt32(Data)
            Grid_EndeUhrAnzeige = Temp2
        End If
        Data = "" 'clear
        Temp2 = -1


        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "ErledigtAnzeigen_bool", ThisWorkstationName)
        If Data = "" Then
            Grid_ErledigtAnzeigen = True
        Else
            Grid_ErledigtAnzeigen = CType(Data, Boolean)
        End If
        Data = "" 'clear

        ' This value is parsed as a trimmed Decimal, not as a Boolean, and defaults to 6. SetTimer
        ' is called right after it is read, so the timer interval changes each time a view's
        ' settings are loaded.
        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "TimerAktualsieren_bool", ThisWorkstationName)
        If Data = "" Then
            Grid_Aktualisierung = 6
        Else
            Grid_Aktualisierung = System.Convert.ToDecimal(Data.Trim)
        End If


        Data = "" 'clear
        SetTimer(Grid_Aktualisierung) ' defaulf setting

        'Setzen der Ressourcen
        Data = DBSettings_Get("SettingsDays:" & Days.ToString & ":" & Ansicht & "SelectedRessourcen_List", ThisWorkstationName)

        ' SetSelectedRessourcen is called in both branches. When nothing is stored, the first
        ' resource in the list view is also checked. This needs ListView_Ressourcen to hold at
        ' least one item, or Items(0) throws.
        If Data = "" Then
            SetSelectedRessourcen(Data)
            ListView_Ressourcen.Items(0).Checked = True
        Else
            SetSelectedRessourcen(Data)
        End If
        Data = "" 'clear
    End Sub

    ''' <summary>
    ''' Writes the per-view keys that LoadINIGridSettingByDay reads, using the same key layout and
    ''' workstation scope.
    ''' </summary>
    Public Sub SaveINIGridSettingByDay(ByVal Days As Integer, ByVal Ansicht As String)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "RessourceAnzeigen_bool", CStr(Grid_RessourceAnzeigen), ThisWorkstationName)

        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "UhrAnzeigen_bool", CStr(Grid_UhrAnzeigen), ThisWorkstationName)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "DatumAnzeigen_bool", CStr(Grid_DatumAnzeigen), ThisWorkstationName)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "BalkenbreiteInProzentL_dbl", Grid_BalkeBreiteInProzentL.ToString, ThisWorkstationName)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "BalkenbreiteInProzentR_dbl", Grid_BalkeBreiteInProzentR.ToString, ThisWorkstationName)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "AnzahlTerminBalken_int", Grid_AnzahlTerminBalken.ToString, ThisWorkstationName)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "RasterInStunde_int", Grid_RasterInStunde.ToString, ThisWorkstationName)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "UhrzeitAnzahlInStunde_int", Grid_UhrzeitAnzahlInStunde.ToString, ThisWorkstationName)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "StartUhrAnzeige_int", Grid_StartUhrAnzeige.ToString, ThisWorkstationName)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "EndeUhrAnzeige_int", Grid_EndeUhrAnzeige.ToString, ThisWorkstationName)
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "ErledigtAnzeigen_bool", Grid_ErledigtAnzeigen.ToString, ThisWorkstationName)

        ' These three global values are also written here per workstation, under key names without
        ' the underscore that LoadINIGlobalSetting uses.
        DBSettings_Set("GlobalSettingsFeiertageAnzeigen_bool", Grid_FeiertageAnzeigen.ToString, ThisWorkstationName)
        DBSettings_Set("GlobalSettingsHintergrundDeaktivieren_bool", Grid_HintergrundDeaktivieren.ToString, ThisWorkstationName)
        DBSettings_Set("GlobalSettingsErlaubteFeiertage_str", Grid_ErlaubteFeiertage_str, ThisWorkstationName)

        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "TimerAktualsieren_bool", Grid_Aktualisierung.ToString, ThisWorkstationName)
        ' The BMP_PicCount value is stored per view, but LoadINIGridSettingByDay does not read it
        ' back.
        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "GecachteElemente_bool", BMP_PicCount.ToString, ThisWorkstationName)

        'Save Ressourcen
        Dim ColR As ClassRessourceCollection = GetSelectedRessourcen()
        Dim Data As String = ""
        ' Resource names are joined with commas, and the last comma is cut off. For example, A and
        ' B give "A,B," and then "A,B". An empty selection is saved as "", which loading treats as
        ' "not stored".
        For Each r As ClassRessource In ColR
            Data &= r.getName & ","
        Next
        If Data.Length > 0 Then
            Data = Data.Remove(Data.LastIndexOf(","))
        End If

        DBSettings_Set("SettingsDays:" & Days.ToString & ":" & Ansicht & "SelectedRessourcen_List", Data, ThisWorkstationName)

    End Sub

    ''' <summary>
    ''' The default cache size is 5. When GlobaleTerminListe is set, the stored value is ignored and
    ''' 1 is used. The Decimal is converted to Integer on return, which rounds to the nearest even
    ''' number, so 2.5 becomes 2.
    ''' </summary>
    Private Function GetPicCache() As Integer
        Dim Data As String = DBSettings_Get("PicCache", ThisWorkstationName)
        Dim tmp As Decimal
        If Data = "" Then
            tmp = 5
        Else
            tmp = System.Convert.ToDecimal(Data.Trim)
        End If
        If GlobaleTerminListe Then
            tmp = 1
        End If
        Return tmp
    End Function

    ''' <summary>
    ''' Writes the value per ThisWorkstationName under the same key that GetPicCache reads.
    ''' </summary>
    Private Sub SetPicCache(ByVal Value As Decimal)
        DBSettings_Set("PicCache", Value.ToString, ThisWorkstationName)
    End Sub
#End Region

End Class
