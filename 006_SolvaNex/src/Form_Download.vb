Imports System.Net

''' <summary>
''' Downloads the setup of the online update (Setup&lt;ProductName&gt;.msi from the FTP folder Class_Update
''' found it in) into the temp folder and starts it.
''' </summary>
Public Class Form_Download

    Private DownloadFTP As FTPClient
    Private DownloadURI As String
    Private DownloadUser As String
    Private DownloadPass As String
    Private SetupFile As String
    Private WithEvents Client As WebClient

    Public Sub New(ByVal ftp As FTPClient, ByVal URI As String, ByVal User As String, ByVal Pass As String)
        InitializeComponent()
        DownloadFTP = ftp
        DownloadURI = URI
        DownloadUser = User
        DownloadPass = Pass
    End Sub

    Private Sub Form_Download_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim Datei As String = "Setup" & Application.ProductName & ".msi"
        SetupFile = IO.Path.Combine(IO.Path.GetTempPath, Datei)
        lbl_Status.Text = "Lade " & Datei & " herunter..."
        Client = New WebClient
        Dim cred As NetworkCredential = DownloadFTP.Credentials(DownloadUser, DownloadPass)
        If cred IsNot Nothing Then Client.Credentials = cred
        Client.DownloadFileAsync(New Uri(DownloadURI & Datei), SetupFile)
    End Sub

    Private Sub Client_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles Client.DownloadProgressChanged
        If e.TotalBytesToReceive > 0 Then
            ProgBar_Download.Style = ProgressBarStyle.Continuous
            ProgBar_Download.Value = e.ProgressPercentage
        End If
        lbl_Status.Text = (e.BytesReceived \ 1024).ToString & " KB geladen..."
    End Sub

    Private Sub Client_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles Client.DownloadFileCompleted
        If e.Cancelled Then
            Me.Close()
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show("Das Update konnte nicht heruntergeladen werden." & vbCrLf & e.Error.Message, "Update", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        Else
            MessageBox.Show("Das Update wurde heruntergeladen und wird jetzt installiert. Bitte beenden Sie " & Application.ProductName & " während der Installation.", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Try
                Process.Start(SetupFile)
            Catch ex As Exception
                MessageBox.Show("Das Setup konnte nicht gestartet werden: " & SetupFile, "Update", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Me.Close()
        End If
    End Sub

    Private Sub btn_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Abbrechen.Click
        If Client IsNot Nothing AndAlso Client.IsBusy Then
            Client.CancelAsync()
        Else
            Me.Close()
        End If
    End Sub
End Class
