Imports System.Net

''' <summary>
''' FTP access for the online update (Class_Update, Form_Download).
''' </summary>
Public Class FTPClient

    Private FTP_User As String
    Private FTP_Pass As String

    Public Sub New(ByVal User As String, ByVal Pass As String)
        FTP_User = User
        FTP_Pass = Pass
    End Sub

    ''' <summary>
    ''' The credentials for a request: User/Pass if given, else those of the constructor; none
    ''' (anonymous) if both are empty.
    ''' </summary>
    Friend Function Credentials(ByVal User As String, ByVal Pass As String) As NetworkCredential
        If User = "" Then
            User = FTP_User
            Pass = FTP_Pass
        End If
        If User = "" Then Return Nothing
        Return New NetworkCredential(User, Pass)
    End Function

    ''' <summary>
    ''' The names of the files in the FTP folder URI (ending with "/"). User and Pass replace the
    ''' client's credentials if not empty. No connection gives an empty list.
    ''' </summary>
    Public Function GetFileList(ByVal URI As String, ByVal User As String, ByVal Pass As String) As String()
        Dim Liste As New List(Of String)
        Try
            Dim req As FtpWebRequest = CType(WebRequest.Create(URI), FtpWebRequest)
            req.Method = WebRequestMethods.Ftp.ListDirectory
            Dim cred As NetworkCredential = Credentials(User, Pass)
            If cred IsNot Nothing Then req.Credentials = cred
            Using resp As WebResponse = req.GetResponse, sr As New IO.StreamReader(resp.GetResponseStream)
                Dim Zeile As String = sr.ReadLine
                While Zeile IsNot Nothing
                    If Zeile.Trim <> "" Then Liste.Add(Zeile.Trim)
                    Zeile = sr.ReadLine
                End While
            End Using
        Catch ex As Exception

        End Try
        Return Liste.ToArray
    End Function

End Class
