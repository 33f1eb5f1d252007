''' <summary>
''' Sets up and runs a local MySQL server from a Windows form. It unpacks a bundled server archive
''' into the chosen database folder, writes the port into my.ini, installs, starts, stops and
''' removes the MYSQLPPK Windows service, and writes and restores SQL dumps through batch files next
''' to the server. Paths come from MySettings through InitForm, which each setup step calls again so
''' that fields and buttons follow what is on disk. Long steps run on background threads that set
''' controls directly and hide a wait circle when done. A timer polls the service and enables the
''' matching service buttons, and public entry points let setup and automatic backup run from
''' outside.
''' </summary>
Public Class Form_MySQLAdmin
    ''' <summary>
    ''' Archiver that unpacks the bundled server ZIP. Its path is fixed under the application's
    ''' Tools folder.
    ''' </summary>
    Private Winrar As String = Application.StartupPath & "\Tools\Winrar\winrar.exe"
    Private MyDBPath As String
    Private MySQLServerPath As String
    Private MySQLMyINI As String
    ''' <summary>
    ''' File name of the admin tools installer, looked for directly inside the database folder.
    ''' Whether that file exists is all that enables the install button.
    ''' </summary>
    Private AdminTools As String = "mysql-gui-tools-5.0-r16-win32.msi"
    ''' <summary>
    ''' The timer sets this to true the first time the stop button is enabled, which means the
    ''' service was seen running. Nothing resets it, and FormClosing reads it.
    ''' </summary>
    Private ServiceIsRunningOnStartup As Boolean
    Private MyStyle As Class_FormStyle
    Private ExtAnwendung As New Process
    ''' <summary>
    ''' worker_backup is used only by the manual backup. worker is shared by install, remove,
    ''' provisioning and import, and starting one of them replaces the reference without waiting for
    ''' the previous thread.
    ''' </summary>
    Private worker_backup As Threading.Thread
    Private worker As Threading.Thread


    Private Sub Form_MySQLAdmin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' If the service was once seen running but the stop button is now disabled, the whole
        ' application exits instead of only this form closing.
        If Me.btn_StopService.Enabled = False Then
            If ServiceIsRunningOnStartup = True Then
                MessageBox.Show("Der Datenbankdienst läuft nicht mehr. Um Fehler zu vermeiden wird die Anwendung geschlossen.")
                Application.Exit()
            End If
        End If
    End Sub

    Private Sub Form_Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Turning off the cross-thread check lets the thr_ workers below set text boxes, the
        ' progress bar and the wait circles from their background threads.
        Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "MySQL Administrator")

        Me.InitForm()
    End Sub

    ''' <summary>
    ''' Recomputes every path from MySettings.DBFolder, so it must run again after the folder
    ''' changes. The server folder is DBFolder plus \MySQL Server\, with my.ini inside. It only ever
    ''' disables the provisioning controls, once that folder exists, and never enables them again.
    ''' </summary>
    Public Sub InitForm()
        MyDBPath = MySettings.DBFolder
        MySQLServerPath = MyDBPath + "\MySQL Server\"
        MySQLMyINI = MySQLServerPath + "my.ini"
        Me.txt_DBFolder.Text = MyDBPath
        If System.IO.Directory.Exists(MySQLServerPath) Then
            Me.btn_MySQLbereitstellen.Enabled = False
            Me.btn_SelectDBFolder.Enabled = False
            Me.txt_DBFolder.Enabled = False
        End If
        ' The port is read from the client section of my.ini. When that read gives an empty
        ' string, as it does before the server is unpacked, the field shows 3309.
        Me.txt_MySQLPort.Text = IniReadString("client", "port", MySQLMyINI)

        If Me.txt_MySQLPort.Text = "" Then
            Me.txt_MySQLPort.Text = "3309"
        End If

        If System.IO.File.Exists(MyDBPath + "\" + AdminTools) Then
            Me.btn_InstallMySQLAdmintools.Enabled = True
        Else
            Me.btn_InstallMySQLAdmintools.Enabled = False
        End If

        Me.txt_BackupFolderAuto.Text = MySettings.MySQLAutoBackupFolder
        Me.txt_BackupFileAuto.Text = MySettings.MySQLAutoBackupFile

        ' Shows the last manual backup file, which thr_backupManuell stores under this key after a
        ' dump.
        Me.txt_BackupFileManuell.Text = getDBSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Datenbank/MYSQL/LastBackupFile")
    End Sub

    Private Sub ll_Installation_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Installation.LinkClicked
        Me.TabControl1.SelectedTab = Me.TabPage1
    End Sub

    Private Sub ll_Backup_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Backup.LinkClicked
        Me.TabControl1.SelectedTab = Me.TabPage2
    End Sub

    Private Sub ll_Restore_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Restore.LinkClicked
        Me.TabControl1.SelectedTab = Me.TabPage3
    End Sub

    ''' <summary>
    ''' Runs provisioning on the calling thread, so the call blocks until the archive is unpacked
    ''' and then waits another second. Both return paths give True.
    ''' </summary>
    Public Function INST_MYSQLbereitstellen() As Boolean
        Me.InitForm()
        Call Me.thr_MySQLbereitstellen()
        Threading.Thread.Sleep(1000)
        If Me.btn_InstallMySQLAdmintools.Enabled = True Then
            Return True
        End If
        Return True
    End Function

    Public Function INST_MYSQLAdmintools() As Boolean
        ' PerformClick runs the click handler, which starts the installer with /passive and waits
        ' for it.
        Me.btn_InstallMySQLAdmintools.PerformClick()
        Return True
    End Function

    ''' <summary>
    ''' Installs and starts the service synchronously, waits two seconds, then reports whether
    ''' MYSQLPPK is in the Running state.
    ''' </summary>
    Public Function INST_MYSQLInstallService() As Boolean
        Call Me.thr_InstallService()
        Threading.Thread.Sleep(2000)
        If Me.IsServiceRunning = True Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btn_InstallService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_InstallService.Click
        ' The UAC check only produces a notice. Installation goes ahead either way.
        If SolvaNex.Class_Netzwerk.CheckUACisRunning(False) = True Then
            MessageBox.Show("Die Benutzerkontensteuerung ist aktiv. Möglicherweise kann der Dienst nicht installiert werden.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        worker = New Threading.Thread(AddressOf thr_InstallService)
        worker.IsBackground = True
        worker.Start()
        Me.UcWaitCircle3.Visible = True
    End Sub

    Private Sub thr_InstallService()
        ' Both sections get the same port so that client tools and server match. They are written
        ' before --install, so the service starts with this port.
        IniWriteString("client", "port", Me.txt_MySQLPort.Text, MySQLMyINI)
        IniWriteString("mysqld", "port", Me.txt_MySQLPort.Text, MySQLMyINI)

        ' --defaults-file binds the registered MYSQLPPK service to this my.ini. The service is
        ' then started through net.exe.
        SolvaNex.FormTools.AnwendungStartenWait(MySQLServerPath + "bin\mysqld-nt.exe", " --install MYSQLPPK --defaults-file=""" + MySQLServerPath + "\my.ini""", True, True, True)
        Call SolvaNex.FormTools.AnwendungStartenWait("net.exe", "start MYSQLPPK", False, False, False)

        ' Rereads the paths and fields. The service buttons change only on the timer's next tick.
        Call Me.InitForm()
        Me.Refresh()
        Threading.Thread.Sleep(1000)
        Me.UcWaitCircle3.Visible = False
    End Sub

    Private Sub btn_RemoveService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RemoveService.Click
        If MessageBox.Show("Wollen Sie den Datenbankdienst wirklich deinstallieren? Nachdem der Dienst entfernt wurde kann nicht mehr auf die Datenbank zugegriffen werden.", "Achtung", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Me.UcWaitCircle3.Visible = True
            worker = New Threading.Thread(AddressOf thr_RemoveService)
            worker.IsBackground = True
            worker.Start()

        End If
    End Sub

    Private Sub thr_RemoveService()
        ' The service is stopped first and only then unregistered with mysqld-nt --remove.
        Call SolvaNex.FormTools.AnwendungStartenWait("net.exe", "stop MYSQLPPK", True, False, True)
        Call SolvaNex.FormTools.AnwendungStartenWait(MySQLServerPath + "bin\mysqld-nt.exe", "--remove MYSQLPPK", True, True, True)
        Me.UcWaitCircle3.Visible = False
    End Sub

    Private Sub btn_InstallMySQLAdmintools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_InstallMySQLAdmintools.Click
        SolvaNex.FormTools.AnwendungStartenWait(MyDBPath + "\" + AdminTools, "/passive", True, False, False)
    End Sub

    Private Sub btn_StartService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StartService.Click
        SolvaNex.FormTools.AnwendungStartenWait("net.exe", "start MYSQLPPK", True, True, True)
    End Sub

    Private Sub btn_StopService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StopService.Click
        SolvaNex.FormTools.AnwendungStartenWait("net.exe", "stop MYSQLPPK", True, True, True)
    End Sub

    Private Sub btn_MySQLbereitstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_MySQLbereitstellen.Click
        Me.UcWaitCircle3.Visible = True
        worker = New Threading.Thread(AddressOf thr_MySQLbereitstellen)
        worker.IsBackground = True
        worker.Start()
    End Sub
    Private Sub thr_MySQLbereitstellen()
        ' Creates the database folder first so the archiver has a target. The x command extracts
        ' with stored folder paths kept.
        IO.Directory.CreateDirectory(MyDBPath)
        SolvaNex.FormTools.AnwendungStartenWait(Winrar, "x """ + Application.StartupPath + "\MySQL\MySQL Server.ZIP"" """ + MyDBPath + """", True, False, True)

        ' Saves the folder, then writes the port into the my.ini that came from the archive.
        ' InitForm then finds the server folder and locks the provisioning controls.
        MySettings.DBFolder = MyDBPath
        IniWriteString("client", "port", Me.txt_MySQLPort.Text, MySQLMyINI)
        IniWriteString("mysqld", "port", Me.txt_MySQLPort.Text, MySQLMyINI)
        Call Me.InitForm()

        Me.UcWaitCircle3.Visible = False
    End Sub

    Private Sub btn_SelectDBFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectDBFolder.Click
        Dim FolderDialog As New FolderBrowserDialog
        FolderDialog.ShowNewFolderButton = True
        FolderDialog.Description = "DB Ordner auswählen"
        ' Cancelling does not keep the previous folder. It falls back to the application folder,
        ' and that is saved as DBFolder.
        If FolderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txt_DBFolder.Text = FolderDialog.SelectedPath
        Else
            Me.txt_DBFolder.Text = Application.StartupPath
        End If
        MySettings.DBFolder = Me.txt_DBFolder.Text
        Me.InitForm()
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' All services of this computer; none where the platform lists no services (Mono on Linux
    ''' throws NotImplementedException), so MYSQLPPK counts as not found.
    ''' </summary>
    Private Shared Function Dienste() As ServiceProcess.ServiceController()
        Try
            Return ServiceProcess.ServiceController.GetServices
        Catch ex As NotImplementedException
            Return New ServiceProcess.ServiceController() {}
        End Try
    End Function

    ''' <summary>
    ''' Compares service names without regard to case. Returns True only when MYSQLPPK exists and
    ''' its status text is RUNNING, so a missing service, or one that is stopped, pending or paused,
    ''' gives False.
    ''' </summary>
    Private Function IsServiceRunning() As Boolean
        Dim k As ServiceProcess.ServiceController
        Dim i As Integer
        Dim isFound As Boolean = False
        Dim ServiceIsRunning As Boolean = False
        Dim MyServices As ServiceProcess.ServiceController()

        MyServices = Dienste()
        For i = 0 To MyServices.Length - 1 Step 1
            k = MyServices(i)
            If k.ServiceName.ToUpper = "MYSQLPPK" Then
                isFound = True
                If k.Status.ToString.ToUpper <> "RUNNING" Then
                    Exit For
                End If
                ServiceIsRunning = True
                Exit For
            End If
        Next

        If ServiceIsRunning And isFound Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Each tick looks up MYSQLPPK and refreshes the status label and buttons. With no service,
    ''' install and the port field are enabled only once the provisioning button is disabled, which
    ''' happens when the server folder exists. With the service present, install is locked and
    ''' remove is enabled, and start and stop follow its status.
    ''' </summary>
    Private Sub Timer_checkService_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_checkService.Tick
        Dim k As ServiceProcess.ServiceController = Nothing
        Dim i As Integer
        Dim isFound As Boolean = False
        Dim MyServices As ServiceProcess.ServiceController()

        MyServices = Dienste()
        For i = 0 To MyServices.Length - 1 Step 1
            k = MyServices(i)
            If k.ServiceName.ToUpper = "MYSQLPPK" Then
                isFound = True
                Me.lbl_Status.Text = k.Status.ToString
                Exit For
            End If
        Next

        If isFound = False Then
            Me.lbl_Status.Text = "< nicht gefunden >"
            Me.btn_StartService.Enabled = False
            Me.btn_StopService.Enabled = False
            If Me.btn_MySQLbereitstellen.Enabled = False Then
                Me.btn_InstallService.Enabled = True
                Me.txt_MySQLPort.Enabled = True
                Me.btn_RemoveService.Enabled = False
            Else
                Me.btn_InstallService.Enabled = False
                Me.txt_MySQLPort.Enabled = False
                Me.btn_RemoveService.Enabled = False
            End If
        Else
            Me.btn_InstallService.Enabled = False
            Me.txt_MySQLPort.Enabled = False
            Me.btn_RemoveService.Enabled = True
            Select Case k.Status
                Case ServiceProcess.ServiceControllerStatus.Running
                    Me.btn_StartService.Enabled = False
                    Me.btn_StopService.Enabled = True
                Case ServiceProcess.ServiceControllerStatus.Stopped
                    Me.btn_StartService.Enabled = True
                    Me.btn_StopService.Enabled = False
                ' Pending or paused states leave the start and stop buttons as they were on the
                ' previous tick.
                Case Else
            End Select

        End If

        ' Once set, the flag stays true for the life of the form, even after the service stops.
        If ServiceIsRunningOnStartup = False Then
            ServiceIsRunningOnStartup = Me.btn_StopService.Enabled
        End If


    End Sub

    Private Sub btn_SelectManuelFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectManuelFile.Click
        Dim DateiDialog As New OpenFileDialog
        DateiDialog.Filter = "SQL Dump File *.sql|*.sql"
        DateiDialog.AddExtension = True
        ' CheckFileExists is off so that the user can type the name of a new dump file.
        DateiDialog.CheckFileExists = False
        If DateiDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txt_BackupFileManuell.Text = DateiDialog.FileName
        End If
    End Sub

    Private Sub btn_SelectFolderAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectFolderAuto.Click
        Dim FolderDialog As New FolderBrowserDialog
        FolderDialog.ShowNewFolderButton = True
        If FolderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txt_BackupFolderAuto.Text = FolderDialog.SelectedPath
        End If
    End Sub

    Private Sub btn_StartBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StartBackup.Click
        Me.UcWaitCircle2.Visible = True
        worker_backup = New Threading.Thread(AddressOf thr_backupManuell)
        worker_backup.IsBackground = True
        worker_backup.Start()
    End Sub

    Private Sub thr_backupManuell()
        ' Arguments to createdump.bat, in order: the first two characters of the database folder
        ' (for example C: from C:\DB), the quoted bin folder, the quoted mysqldump path, data
        ' source, user, password, database name and the quoted target. An empty file name skips
        ' the dump and only hides the wait circle.
        If Me.txt_BackupFileManuell.Text <> "" Then
            SolvaNex.FormTools.AnwendungStartenWait(Me.MySQLServerPath + "createdump.bat", _
                                          Me.MyDBPath.Substring(0, 2) + " """ + Me.MySQLServerPath + "bin"" """ + Me.MySQLServerPath + "bin\mysqldump.exe"" " + gibDatasource() + " " + gibDatenbankuser() + " " + gibDatenbankpasswort() + " " + gibDatenbanknamen() + " """ + Me.txt_BackupFileManuell.Text + """", True, False, True)
            ' The file name is stored only after the batch has returned, and InitForm reads it
            ' back into the manual field.
            setDBSetting(ModuleGlobal.getAppPath + "Kalender.ini", "Datenbank/MYSQL/LastBackupFile", Me.txt_BackupFileManuell.Text)
        End If
        Me.UcWaitCircle2.Visible = False


    End Sub


    ''' <summary>
    ''' FromExtern re-reads paths from settings. This is needed when the caller has not loaded the
    ''' form, as with IxnoVan.exe /BACKUP.
    ''' </summary>
    Public Sub StartAutoBackup(Optional ByVal FromExtern As Boolean = True)
        ' False skips the reread, for callers whose paths are already set by the loaded form.
        If FromExtern = True Then
            InitForm()
        End If

        ' Reads MySettings, not the text boxes, so unsaved edits are ignored. Nothing runs if
        ' either the folder or the file prefix is empty.
        If (MySettings.MySQLAutoBackupFolder <> "") And (MySettings.MySQLAutoBackupFile <> "") Then
            Dim Ordner As String = MySettings.MySQLAutoBackupFolder
            ' The name is the prefix, an underscore, the short date with dots and slashes removed,
            ' an underscore, the short time with colons removed, then the seconds without padding,
            ' and .sql. For example, 09:05 and 7 seconds give the time part 09057. The date and
            ' time formats follow the current culture.
            Dim Datei As String = MySettings.MySQLAutoBackupFile + "_" + Date.Now.ToShortDateString.Replace(".", "").Replace("/", "") + "_" + Date.Now.ToShortTimeString.Replace(":", "") + Date.Now.Second.ToString + ".sql"
            Dim Backupfile As String = System.IO.Path.Combine(Ordner, Datei)

            SolvaNex.FormTools.AnwendungStartenWait(Me.MySQLServerPath + "createdump.bat", _
                          Me.MyDBPath.Substring(0, 2) + " """ + Me.MySQLServerPath + "bin"" """ + Me.MySQLServerPath + "bin\mysqldump.exe"" " + gibDatasource() + " " + gibDatenbankuser() + " " + gibDatenbankpasswort() + " " + gibDatenbanknamen() + " """ + Backupfile + """", True, False, True)
        End If
    End Sub

    Private Sub btn_SaveAutoBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveAutoBackup.Click
        MySettings.MySQLAutoBackupFile = Me.txt_BackupFileAuto.Text
        MySettings.MySQLAutoBackupFolder = Me.txt_BackupFolderAuto.Text
    End Sub

    Private Sub QButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QButton1.Click
        ' Saves first because StartAutoBackup reads the saved settings. False is passed because
        ' InitForm already ran when the form loaded.
        Me.btn_SaveAutoBackup.PerformClick()
        Me.StartAutoBackup(False)
    End Sub

    Private Sub btn_selectRestoreFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_selectRestoreFile.Click
        Dim DateiDialog As New OpenFileDialog
        DateiDialog.Filter = "MySQL Dump File *.sql|*.sql"
        DateiDialog.Multiselect = False
        If DateiDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txt_RestoreFile.Text = DateiDialog.FileName
        End If
    End Sub

    Private Sub btn_StartImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StartImport.Click
        If MessageBox.Show("Achtung alle Daten in der aktuellen Datenbank werden gelöscht! Wollen Sie wirklich fortfahren", "ACHTUNG", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Me.UcWaitCircle1.Visible = True
            worker = New Threading.Thread(AddressOf thr_Import)
            worker.IsBackground = True
            worker.Priority = Threading.ThreadPriority.BelowNormal
            worker.Start()
        End If
    End Sub

    ''' <summary>
    ''' Can first rewrite the dump, with umlaut repairs, into a copy named with a _konv suffix. It
    ''' then imports whichever file the text box names, so after conversion the copy is imported.
    ''' </summary>
    Private Sub thr_Import()
        ' Any exception, such as a missing restore file at FileMode.Open, skips the rest and shows a
        ' message. The wait circle is still hidden afterwards.
        Dim fs As IO.FileStream = Nothing
        Dim fw As IO.FileStream = Nothing
        Try
            If Me.cbx_Umlautkonvertierung.Checked = True Then
                Me.pb_Convertierung.Visible = True
                fs = New IO.FileStream(Me.txt_RestoreFile.Text, IO.FileMode.Open)
                Dim reader As New IO.StreamReader(fs, System.Text.Encoding.Default)
                fw = New IO.FileStream(Me.txt_RestoreFile.Text + "_konv", IO.FileMode.Create, IO.FileAccess.Write)
                Dim ue As New IO.StreamWriter(fw, System.Text.Encoding.Default)
                Dim inStr As String = reader.ReadLine
                While (inStr IsNot Nothing)
                    If Not inStr Is Nothing Then
                        ' In each line the listed two-character sequences are replaced with German
                        ' umlauts and ß. Reading and writing both use the system's default code
                        ' page.
                        ue.WriteLine(inStr.Replace("Ã¼", "ü").Replace("Ã¶", "ö").Replace("Ã·", "ö").Replace("Ã¤", "ä").Replace("ÃŸ", "ß").Replace("Ã¡", "ß").Replace("Ã–", "Ö").Replace("Ã„", "Ä").Replace("Ãœ", "Ü"))
                    Else
                        ue.WriteLine("")
                    End If
                    ' Progress is based on bytes consumed from the stream. The reader buffers
                    ' ahead, so the bar moves in blocks: position 4096 of 8192 gives 50. An empty
                    ' file never enters the loop, so the division is not reached with zero length.
                    Me.pb_Convertierung.Value = CInt((fs.Position / fs.Length) * 100)
                    inStr = reader.ReadLine
                End While
                reader.Close()
                reader.Dispose()
                ue.Flush()
                ue.Close()
                ue.Dispose()
                Me.pb_Convertierung.Visible = False
                ' Points the text box at the converted copy. The import below and any later run
                ' then use that copy.
                Me.txt_RestoreFile.Text = Me.txt_RestoreFile.Text + "_konv"
            End If

            ' The path field is locked while the import runs and unlocked afterwards only on the
            ' non-exception path.
            Me.txt_RestoreFile.Enabled = False
            ' importdump.bat takes the same argument layout as createdump.bat, but with mysql.exe
            ' and the dump file to read.
            SolvaNex.FormTools.AnwendungStartenWait(Me.MySQLServerPath + "importdump.bat", _
                                      Me.MyDBPath.Substring(0, 2) + " """ + Me.MySQLServerPath + "bin"" """ + Me.MySQLServerPath + "bin\mysql.exe"" " + gibDatasource() + " " + gibDatenbankuser() + " " + gibDatenbankpasswort() + " " + gibDatenbanknamen() + " """ + Me.txt_RestoreFile.Text + """", True, False, True)
            Me.txt_RestoreFile.Enabled = True
        Catch ex As Exception
            If fw IsNot Nothing Then fw.Close()
            If fs IsNot Nothing Then fs.Close()
            MessageBox.Show("Die Wiederherstellung ist fehlgeschlagen: " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.UcWaitCircle1.Visible = False
    End Sub

    Private Sub txt_DBFolder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_DBFolder.TextChanged

    End Sub
End Class
