''' <summary>
''' A setup wizard that writes the database settings into Kalender.ini for one of four modes chosen
''' by radio buttons. The modes are a single station with a local Jet file, a server that provisions
''' MySQL locally with optional admin tools and network share, a client that points to a remote
''' MySQL, and a manual mode that uses Form_SelectDatabase. InstallMode holds the chosen mode, and
''' btn_weiter_Click moves through the TabControl pages by mode and current tab name, calling that
''' mode's setup method at a fixed step. CheckSettings is the entry point and opens the wizard
''' modally only when the stored settings are unusable; the caller then reads ok.
''' </summary>
Public Class Form_DBWizard
    '0=unbekannt
    '1=Einzelplatz
    '2=Server
    '3=Client
    '4=Manuell
    Private InstallMode As Integer = 0
    ''' <summary>
    ''' Set True by CheckSettings when the ini already names OLEDB or MYSQL, or when Weiter is
    ''' clicked on TP99 in any mode; closing the window any other way leaves it False.
    ''' </summary>
    Public ok As Boolean = False
    Dim MyStyle As Class_FormStyle

    Private Sub Form_DBWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MyStyle = New Class_FormStyle(Me, "Einrichtungsassistent")
    End Sub

    ''' <summary>
    ''' Routes per mode are server TP1→TP3→TP4→TP5→TP99, client TP1→TP3→TP4→TP99, single station
    ''' TP1→TP99 and manual TP1→TP2→TP99. A tab name not listed for the current mode, or InstallMode
    ''' 0 before any radio is checked, makes the click do nothing.
    ''' </summary>
    Private Sub btn_weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_weiter.Click
        'Wenn Server, dann MYSQL-Server starten
        'Wenn Client/Einzelplatz dann MysQL einstellen und ggf. testen ob MYSQL da ist.

        Select Case InstallMode
            Case 2 'Server
                Select Case TabControl1.SelectedTab.Name
                    Case "TP1"
                        'Pfade ermitteln,Kopieren, Einstellungen vornehmen
                        'und Dienst installieren
                        TabControl1.SelectTab("TP3")
                        ' Server mode fixes the host to localhost and locks every MySQL connection
                        ' field, so only the DB folder on TP3 can be changed; the catalog, port,
                        ' user and password fields keep whatever text they already hold.
                        txt_MySQL_Host.Text = "localhost"
                        txt_MySQL_Host.Enabled = False
                        txt_MySQL_Katalog.Enabled = False
                        txt_MySQL_Pass.Enabled = False
                        txt_MySQL_Port.Enabled = False
                        txt_MySQL_User.Enabled = False
                        txt_DBFolder.Text = MySettings.DBFolder
                        SolvaNex.Class_Netzwerk.CheckUACisRunning(True)
                    Case "TP3"
                        'Server, daten eingeben
                        TabControl1.SelectTab("TP4")
                        StartTP4() 'Textboxen usw. befüllen
                    Case "TP4"
                        'MySQL installation starte
                        TabControl1.SelectTab("TP5")
                        ' Repaints TP5 before MYSQLServerEinstellen blocks the UI thread with its
                        ' install steps and sleeps; without it the log page would not show until
                        ' the work is done.
                        Me.Refresh()
                        MYSQLServerEinstellen()
                    Case "TP5"
                        btn_weiter.Text = "Fertig"
                        TabControl1.SelectTab("TP99")
                    Case "TP99"
                        ok = True
                        Me.Close()
                End Select

            Case 3 'client
                Select Case TabControl1.SelectedTab.Name
                    Case "TP1"
                        'Daten eingeben
                        TabControl1.SelectTab("TP3")
                        ' The client route re-enables the connection fields and clears the host so
                        ' the remote server must be typed in. The folder and admin-tool controls
                        ' are hidden because nothing is installed locally.
                        txt_MySQL_Host.Enabled = True
                        txt_MySQL_Host.Text = ""
                        txt_MySQL_Katalog.Enabled = True
                        txt_MySQL_Pass.Enabled = True
                        txt_MySQL_Port.Enabled = True
                        txt_MySQL_User.Enabled = True
                        txt_DBFolder.Visible = False
                        btn_SelectDBFolder.Visible = False
                        cbx_AdminTools.Visible = False
                    Case "TP3"
                        TabControl1.SelectTab("TP4")
                        StartTP4()
                    Case "TP4"
                        ' The settings are written on leaving TP4, and Back is then disabled, so
                        ' after this point the route cannot be restarted from TP1.
                        MYSQLClientEinstellen()
                        btn_weiter.Text = "Fertig"
                        btn_back.Enabled = False
                        TabControl1.SelectTab("TP99")
                    Case "TP99"
                        ok = True
                        Me.Close()
                End Select

            Case 1 'einzelplatz
                Select Case TabControl1.SelectedTab.Name
                    Case "TP1"
                        btn_weiter.Text = "Fertig"
                        EinzelplatzEinstellen()
                        ' Back ends up enabled only when EinzelplatzEinstellen disabled Weiter
                        ' after a failed database creation, which lets the user return to TP1. On
                        ' success Back is disabled and Weiter closes the form.
                        btn_back.Enabled = Not btn_weiter.Enabled
                        TabControl1.SelectTab("TP99")
                    Case "TP99"
                        ok = True
                        Me.Close()
                End Select
            Case 4 'Manuel
                Select Case TabControl1.SelectedTab.Name
                    Case "TP1"
                        TabControl1.SelectTab("TP2")
                        ' Weiter stays disabled on TP2 until btn_erwEinst_Click gets OK from
                        ' Form_SelectDatabase, which ManuellEinstellen opens at once.
                        btn_weiter.Enabled = False
                        ManuellEinstellen()
                    Case "TP2"
                        btn_weiter.Text = "Fertig"
                        btn_back.Enabled = False
                        TabControl1.SelectTab("TP99")
                    Case "TP99"
                        ok = True
                        Me.Close()
                End Select
        End Select

    End Sub


    ''' <summary>
    ''' Writes the MySQL keys and the UNC path, then drives a minimized Form_MySQLAdmin through its
    ''' steps in order: provide MySQL, install admin tools if checked, install the service, and
    ''' create the share if checked. The service step runs only after provisioning succeeded, and
    ''' the share step only after the service succeeded. The admin-tools result is not checked.
    ''' Every step is logged to lbox_Install.
    ''' </summary>
    Public Sub MYSQLServerEinstellen()
        Dim error_v As Boolean = False
        AddLog("Daten eintragen...")
        'Einstellungen
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/Typ", "MYSQL")
        refreshDatenbanktyp()
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/Datasource", txt_MySQL_Host.Text)
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/Database", txt_MySQL_Katalog.Text)
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/Port", txt_MySQL_Port.Text)
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/User", txt_MySQL_User.Text)
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/Password", txt_MySQL_Pass.Text)
        ' Built from the two TP4 fields, e.g. server "SRV1" and share "IxnoVan" give
        ' "\\SRV1\IxnoVan".
        MyRegSettings.SetStr("ServerUNC", "\\" & txt_Server.Text & "\" & txt_FreigabeName.Text)

        'MySQL bereitstellen
        AddLog("Pfade prüfen...")
        AddLog("MySQL bereitstellen...")
        Dim frm As New Form_MySQLAdmin
        frm.WindowState = FormWindowState.Minimized
        ' The admin form is shown before any INST_ call and is closed and disposed at the end
        ' whatever the outcome.
        frm.Show()
        If frm.INST_MYSQLbereitstellen() Then
            System.Threading.Thread.Sleep(2000)
            'Admintools installieren
            If cbx_AdminTools.Checked Then
                System.Threading.Thread.Sleep(2000)
                AddLog("Admintools installieren...")
                frm.INST_MYSQLAdmintools()
            End If
            AddLog("Dienst installieren und starten...")
            If frm.INST_MYSQLInstallService Then
                System.Threading.Thread.Sleep(2000)
                'Freigabe erstellen:
                If cbx_CreateShare.Checked Then
                    System.Threading.Thread.Sleep(2000)
                    AddLog("Freigabe erstellen...")
                    Dim net As New SolvaNex.Class_Netzwerk
                    ' A failed share is only logged as a note asking for manual creation; error_v
                    ' stays False, so the setup still counts as successful.
                    If net.ShareAdd(txt_FreigabeName.Text, txt_ShareFolder.Text) Then
                        AddLog("Fertig")
                    Else
                        'Freigabe manuell erstellen
                        AddLog("")
                        AddLog("Hinweis:")
                        AddLog("Die Freigabe konnte nicht automatisch erstellt werden.")
                        AddLog("Vermutlich sind keine ausreichenden Berechtigungen vorhanden oder die Freigabe existiert bereits.")
                        AddLog("")
                        AddLog("Bitte erstellen manuell Sie die Freigabe: " & txt_FreigabeName.Text)
                        AddLog(" für den Ordner" & txt_ShareFolder.Text)
                    End If
                End If
            Else
                AddLog("Fehler: Der Dienst konnte nicht installiert oder nicht gestartet werden.")
                AddLog("------> Mögliche Ursachen: Benutzerkontensteuerung aktiv oder nicht genügend Schreibrechte")
                error_v = True
            End If
        Else
            AddLog("Fehler: MYSQL konnte nicht bereitgestellt werden")
            AddLog("------> Mögliche Ursachen: Benutzerkontensteuerung aktiv oder nicht genügend Schreibrechte")
            error_v = True
        End If
        AddLog("")
        If error_v Then
            AddLog("Es sind Fehler aufgetreten.")
            AddLog("Gehen Sie zurück und überprüfen Sie die Einstellungen")
            AddLog("über den Auswahlpunkt: 'Manuell'")
        Else
            AddLog("Die Einrichtung wurde erfolgreich abgeschlossen.")
            AddLog("Hinweis:")
            AddLog("Wenn eine Firewall aktiviert ist muss der Port " & txt_MySQL_Port.Text & " (MySQL) als Ausnahme hinzugefügt werden.")
        End If
        frm.Close()
        frm.Dispose()
        ' On success Weiter leads on to TP99 and Back is locked. On error Weiter is disabled and
        ' Back is left alone, so the user can go back and choose Manuell as the log advises.
        If error_v = False Then btn_back.Enabled = False
        btn_weiter.Enabled = Not error_v
        System.Threading.Thread.Sleep(2000)
    End Sub

    Private Sub btn_SelectDBFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectDBFolder.Click
        'Nutzerdatenpfad ermitteln...
        Dim MyFoldeBrowser As New FolderBrowserDialog
        MyFoldeBrowser.ShowNewFolderButton = True
        MyFoldeBrowser.Description = "DB Ordner auswählen"
        ' Cancelling the dialog falls back to the application folder, so each click overwrites
        ' MySettings.DBFolder with some path.
        If MyFoldeBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            txt_DBFolder.Text = MyFoldeBrowser.SelectedPath
        Else
            txt_DBFolder.Text = Application.StartupPath
        End If
        MySettings.DBFolder = txt_DBFolder.Text
    End Sub


    ''' <summary>
    ''' Each line is followed by a repaint and a 100 ms pause so the log stays readable while the UI
    ''' thread is busy; every call therefore adds at least 100 ms to the calling routine.
    ''' </summary>
    Private Sub AddLog(ByVal Text As String)
        lbox_Install.Items.Add(Text)
        Me.Refresh()
        System.Threading.Thread.Sleep(100)
    End Sub

    ''' <summary>
    ''' Writes the same five MySQL keys as the server route but installs nothing. ServerUNC goes to
    ''' MySettings here rather than to MyRegSettings.
    ''' </summary>
    Public Sub MYSQLClientEinstellen()
        'Einstellungen
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/Typ", "MYSQL")
        refreshDatenbanktyp()
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/Datasource", txt_MySQL_Host.Text)
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/Database", txt_MySQL_Katalog.Text)
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/Port", txt_MySQL_Port.Text)
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/User", txt_MySQL_User.Text)
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/MYSQL/Password", txt_MySQL_Pass.Text)
        MySettings.ServerUNC = txt_Server.Text

    End Sub
    ''' <summary>
    ''' Creates the folder DB under the startup path, records OLEDB with the Jet provider, that
    ''' folder and Termine.mdb, then creates an empty Jet file. For example, a startup path of
    ''' C:\App gives the data source C:\App\DB. The file path itself comes from gibDatenbankpfad and
    ''' gibDatenbanknamen, which read the settings just written.
    ''' </summary>
    Public Sub EinzelplatzEinstellen()
        'Pfad herausfinden und DB anlegen
        'Config Datei einstellen

        Dim Pfad As String = Application.StartupPath & "\" & "DB"

        ' CreateDirectory does not fail when the folder already exists, so running this route
        ' again still reaches the settings.
        System.IO.Directory.CreateDirectory(Pfad)

        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/Typ", "OLEDB")
        refreshDatenbanktyp()
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/OLEDB/Provider", "Microsoft.Jet.OLEDB.4.0")
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/OLEDB/Datasource", Pfad)
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/OLEDB/Database", "Termine.mdb")
        MySettings.ServerUNC = Pfad

        'Datenbankdatei erstellen
        Dim sDatenbankpfad As String = gibDatenbankpfad() & gibDatenbanknamen()
        ' An existing database file is never overwritten; creation errors are shown to the
        ' user and Weiter stays disabled until the user goes back.
        If Not System.IO.File.Exists(sDatenbankpfad) Then
            Dim mCatalog As ADOX.Catalog = New ADOX.CatalogClass
            Try
                mCatalog.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sDatenbankpfad)
                ' Releases both the connection that Create opened and the catalog, so the COM
                ' objects do not keep the new file open.
                If System.Runtime.InteropServices.Marshal.IsComObject(mCatalog) Then
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(mCatalog.ActiveConnection)
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(mCatalog)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                btn_weiter.Enabled = False
            End Try
        Else
            MessageBox.Show("Es existiert schon eine Datenbankdatei.")
        End If


    End Sub
    ''' <summary>
    ''' The type "n.a." is not accepted by CheckSettings, so the wizard appears again at the next
    ''' start unless Form_SelectDatabase returns OK and stores a valid type.
    ''' </summary>
    Public Sub ManuellEinstellen()
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/Typ", "n.a.")
        setDBSetting(getAppPath() & "Kalender.ini", "Datenbank/OLEDB/Provider", "Microsoft.Jet.OLEDB.4.0")
        btn_erwEinst.PerformClick()

    End Sub

    ''' <summary>
    ''' Accepts an existing Kalender.ini only when its database type is OLEDB or MYSQL; in every
    ''' other case it shows the wizard modally and returns after it closes.
    ''' </summary>
    Public Sub CheckSettings()
        If System.IO.File.Exists(Application.StartupPath & "\" & "Kalender.ini") Then
            If gibDatenbanktyp() = "OLEDB" Or gibDatenbanktyp() = "MYSQL" Then
                ok = True
            Else
                Me.ShowDialog()
            End If
        Else
            Me.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' One handler serves all four radio buttons. It fires for both the button losing its check and
    ''' the one gaining it, and check_mode_selected reads the final state.
    ''' </summary>
    Private Sub rbtn_Server_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_Client.CheckedChanged, rbtn_manuell.CheckedChanged, rbtn_Server.CheckedChanged, rbtn_Einzelplatz.CheckedChanged
        check_mode_selected()
    End Sub
    ''' <summary>
    ''' Sets InstallMode from whichever radio is checked and enables Weiter. With none checked, both
    ''' keep their old values, so Weiter stays disabled at start.
    ''' </summary>
    Private Sub check_mode_selected()
        If rbtn_Einzelplatz.Checked Then
            InstallMode = 1
            btn_weiter.Enabled = True
        End If
        If rbtn_Server.Checked Then
            InstallMode = 2
            btn_weiter.Enabled = True
        End If
        If rbtn_Client.Checked Then
            InstallMode = 3
            btn_weiter.Enabled = True
        End If
        If rbtn_manuell.Checked Then
            InstallMode = 4
            btn_weiter.Enabled = True
        End If
    End Sub

    Private Sub btn_erwEinst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_erwEinst.Click
        Dim f As Form_SelectDatabase = New Form_SelectDatabase
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            refreshDatenbanktyp()
            ' " OK" is appended on every successful selection, so choosing twice shows the caption
            ' followed by " OK OK".
            btn_erwEinst.Text &= " OK"
            btn_weiter.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns to TP1, restores the caption and re-enables Weiter through check_mode_selected.
    ''' Field values and visibility changed on later pages are not reset.
    ''' </summary>
    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click
        TabControl1.SelectTab("TP1")
        btn_weiter.Text = "Weiter"
        check_mode_selected()
    End Sub

    ''' <summary>
    ''' Prefills the TP4 share fields for the server and client routes; other modes leave TP4
    ''' untouched.
    ''' </summary>
    Private Sub StartTP4()
        If InstallMode = 2 Then
            txt_Server.Text = SolvaNex.Class_Netzwerk.GetMyFirstIP.ToString
            txt_FreigabeName.Text = "IxnoVan"
            txt_ShareFolder.Text = Application.StartupPath
            txt_FreigabeName.Enabled = True
            txt_Server.Enabled = True
            txt_ShareFolder.Enabled = True
            ' The share folder ends up as the DB folder chosen on TP3, replacing the startup path
            ' assigned a few lines above.
            txt_ShareFolder.Text = txt_DBFolder.Text
        ElseIf InstallMode = 3 Then
            ' In client mode txt_Server holds the complete UNC path, e.g. host "SRV1" gives
            ' "\\SRV1\IxnoVan". MYSQLClientEinstellen stores it unchanged.
            txt_Server.Text = "\\" & txt_MySQL_Host.Text & "\" & "IxnoVan"
            txt_Server.Enabled = True
            txt_FreigabeName.Text = "IxnoVan"
            txt_ShareFolder.Visible = False
            cbx_CreateShare.Visible = False
            txt_FreigabeName.Visible = False
            lbl_ShareName.Visible = False
            lbl_ShareFolder.Visible = False
            lbl_Server.Text = "Server Freigabe:"
        End If
    End Sub

    ''' <summary>
    ''' Ties the three share fields to the checkbox. txt_Server is locked with them even though the
    ''' server route also uses it to build ServerUNC.
    ''' </summary>
    Private Sub cbx_CreateShare_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_CreateShare.CheckedChanged
        If cbx_CreateShare.Checked Then
            txt_Server.Enabled = True
            txt_FreigabeName.Enabled = True
            txt_ShareFolder.Enabled = True
        Else
            txt_Server.Enabled = False
            txt_FreigabeName.Enabled = False
            txt_ShareFolder.Enabled = False
        End If

    End Sub
End Class
