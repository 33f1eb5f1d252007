''' <summary>
''' Checks an FTP update server on a background thread for a newer setup package and offers to
''' download it. init decides from the stored last-check date, or the force flag, whether to start
''' DoWork. DoWork stores today's date, gets the server address and credentials from a web service,
''' then lists the server folder for the setup file and a version marker file. SetupFileExists and
''' SetupFileVersion read the shared URI, user and password fields, so DoWork must set them first.
''' </summary>
Public Class Class_Update
    Private worker As Threading.Thread
    Private UpdateFTPClient As New FTPClient("", "")
    Private UpdateFTP_User As String = ""
    Private UpdateFTP_Pass As String = ""
    Private UpdateFTP_URI As String = "ftp://update.example/Update/"
    Private UpdateFTP_File As String
    Private UpdateINIFile As String = Application.StartupPath & "\Update.ini"
    ''' <summary>
    ''' With 8, a check stored on the 1st is read back as midnight, so automatic checks resume on
    ''' the 9th.
    ''' </summary>
    Private UpdateDayDiff As Integer = 8
    Private ForceMode As Boolean
    Private UpdateSettings As New Class_SettingsRegistry(Application.ProductName)
    Public Sub init(Optional ByVal forceUpdate As Boolean = False)
        ForceMode = forceUpdate
        If (GetLastUpdate.AddDays(UpdateDayDiff) < Date.Now) Or forceUpdate = True Then
            UpdateFTP_URI &= "Setup" & Application.ProductName & "/"
            worker = New Threading.Thread(AddressOf DoWork)
            worker.IsBackground = True
            worker.Start()
        End If
    End Sub
    Private Function GetLastUpdate() As DateTime
        Try
            ' If the stored value cannot be converted, the early fallback date makes init treat
            ' the check as overdue.
            Return Convert.ToDateTime(UpdateSettings.GetStr("FTP_LastUpdate", ""))
        Catch ex As Exception
            Dim dateLastRun As New DateTime(1900, 1, 1)
            Return dateLastRun
        End Try
    End Function
    Private Sub DoWork()
        WaitSomeSeconds(1)
        ' The date is saved before any network work, so a failed check still waits the full
        ' interval before the next automatic try.
        UpdateSettings.SetStr("FTP_LastUpdate", Date.Now.ToShortDateString)

        Dim key1 As String
        Dim key2 As String
        Dim UpdateFTP_INFO As String
        key1 = "<KEY1_PLACEHOLDER>"
        key2 = "<KEY2_PLACEHOLDER>"
        Dim updateService0 As New de.ixnovan.online.WebServiceApp
        Try
            ' The decrypted text is split as address;user;password. Any failure in the call,
            ' decryption or split leaves the earlier field values in place, and the check goes on
            ' with them.
            UpdateFTP_INFO = CryptedASC2String(updateService0.GetFTPUpdateServer, key1, key2)
            UpdateFTP_URI = UpdateFTP_INFO.Split(";")(0) & "Setup" & Application.ProductName & "/"
            UpdateFTP_User = UpdateFTP_INFO.Split(";")(1)
            UpdateFTP_Pass = UpdateFTP_INFO.Split(";")(2)
            UpdateFTPClient = New FTPClient(UpdateFTP_User, UpdateFTP_Pass)
        Catch ex As Exception

        End Try
        ' Each of the two helpers makes its own FTP listing of the update folder.
        If SetupFileExists() = True And compareVersionsnummern(SetupFileVersion, Application.ProductVersion) > 0 Then
            If MessageBox.Show("Es wurde eine neue Version von " & Application.ProductName & " online zur Verfügung gestellt. Wollen Sie das Update jetzt herunterladen?", "Update gefunden...", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Dim updateDownload As New Form_Download(UpdateFTPClient, UpdateFTP_URI, UpdateFTP_User, UpdateFTP_Pass)
                updateDownload.ShowDialog()
            End If
        Else
            ' Without force mode nothing is shown, so automatic checks that find no update stay
            ' silent.
            If ForceMode = True Then
                MessageBox.Show("Es wurde kein neues Update gefunden oder es besteht keine Internetverbindung. Bitte versuchen Sie es zu einem späteren Zeitpunkt noch einmal." & vbCrLf & UpdateFTP_URI, "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
    Private Shared Sub WaitSomeSeconds(ByVal Second As Integer)
        ' Blocks only the calling worker thread.
        Threading.Thread.Sleep(Second * 1000)
    End Sub
    Private Function SetupFileDate() As Date
        Return Nothing
    End Function
    Private Function SetupFileExists() As Boolean
        Dim ftp As New FTPClient(UpdateFTP_User, UpdateFTP_Pass)
        For Each entry As String In ftp.GetFileList(UpdateFTP_URI, "", "")
            If entry = "Setup" & Application.ProductName & ".msi" Then
                Return True
            End If
        Next
        Return False
    End Function
    Private Function SetupFileVersion() As String
        Dim ftp As New FTPClient(UpdateFTP_User, UpdateFTP_Pass)
        For Each entry As String In ftp.GetFileList(UpdateFTP_URI, "", "")
            Try
                If entry.Split(".")(1) = "ver" Then
                    SetupFileVersion = entry.Split(".")(0).Replace("_", ".")
                    Exit Function
                End If
            Catch ex As Exception

            End Try
        Next
        'Falsches Ergebnis falls Exception
        Return "999.9.9.9"
    End Function
End Class
