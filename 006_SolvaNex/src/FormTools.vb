Imports System.Net

''' <summary>
''' Shared helpers for forms, colours, programs, network and the licence server.
''' </summary>
Public Class FormTools

#Region "Farben"
    ''' <summary>
    ''' "#rrggbb" (the # may be left out) as an opaque Color.
    ''' </summary>
    Public Shared Function Color_FromHex(ByVal Hex As String) As Color
        Dim h As String = Hex.TrimStart("#"c)
        Return Color.FromArgb(255, Convert.ToInt32(h.Substring(0, 2), 16), Convert.ToInt32(h.Substring(2, 2), 16), Convert.ToInt32(h.Substring(4, 2), 16))
    End Function

    ''' <summary>
    ''' True if the background is light enough for black text: its brightness
    ''' (0.299 R + 0.587 G + 0.114 B, 0..255) reaches Schwelle.
    ''' </summary>
    Public Shared Function Color_GetBlackAsForeColor(ByVal Hintergrund As Color, ByVal Schwelle As Integer) As Boolean
        Dim Helligkeit As Double = 0.299 * Hintergrund.R + 0.587 * Hintergrund.G + 0.114 * Hintergrund.B
        Return Helligkeit >= Schwelle
    End Function

    ''' <summary>
    ''' The complementary colour (each of R, G, B mirrored at 255); white gives black.
    ''' </summary>
    Public Shared Function Color_Komplementaerfarbe(ByVal Farbe As Color) As Color
        Return Color.FromArgb(Farbe.A, 255 - Farbe.R, 255 - Farbe.G, 255 - Farbe.B)
    End Function
#End Region

#Region "Formulare"
    ''' <summary>
    ''' Builds a rounded rectangle and sets it as the Region of was. Each corner arc spans a
    ''' radius-by-radius box, so radius is the corner curve's diameter.
    ''' </summary>
    Public Shared Sub abrunden(ByVal was As Object, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal radius As Integer)
        Dim gp As New System.Drawing.Drawing2D.GraphicsPath
        gp.AddLine(x + radius, y, x + width - radius, y)
        gp.AddArc(x + width - radius, y, radius, radius, 270, 90)
        gp.AddLine(x + width, y + radius, x + width, y + height - radius)
        gp.AddArc(x + width - radius, y + height - radius, radius, radius, 0, 90)
        gp.AddLine(x + width - radius, y + height, x + radius, y + height)
        gp.AddArc(x, y + height - radius, radius, radius, 90, 90)
        gp.AddLine(x, y + height - radius, x, y + radius)
        gp.AddArc(x, y, radius, radius, 180, 90)
        gp.CloseFigure()
        was.region = New Region(gp)
        gp.Dispose()
    End Sub
#End Region

#Region "Anwendungen"
    ''' <summary>
    ''' Starts a program. Warten: wait until it has ended; Versteckt: without a window;
    ''' AlsAdmin: ask for administrator rights (verb runas). A program that cannot be started is
    ''' left out silently (several callers run on worker threads).
    ''' </summary>
    Public Shared Sub AnwendungStartenWait(ByVal Anwendung As String, ByVal Parameter As String, ByVal Warten As Boolean, ByVal Versteckt As Boolean, ByVal AlsAdmin As Boolean)
        Try
            Dim psi As New ProcessStartInfo(Anwendung, Parameter)
            If Versteckt Then
                psi.WindowStyle = ProcessWindowStyle.Hidden
                psi.CreateNoWindow = True
            End If
            If AlsAdmin Then
                psi.UseShellExecute = True
                psi.Verb = "runas"
            End If
            Dim p As Process = Process.Start(psi)
            If Warten And p IsNot Nothing Then
                p.WaitForExit()
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Netzwerk"
    ''' <summary>
    ''' True if this program runs in a remote desktop (terminal server) session.
    ''' </summary>
    Public Shared Function RDP_isRDPclient() As Boolean
        Return SystemInformation.TerminalServerSession
    End Function

    ''' <summary>
    ''' The address of the remote desktop client (from its computer name CLIENTNAME); outside a
    ''' session, or if the name cannot be resolved, this computer's first address.
    ''' </summary>
    Public Shared Function RDP_clientIP() As IPAddress
        Dim Client As String = Environment.GetEnvironmentVariable("CLIENTNAME")
        If RDP_isRDPclient() And Not String.IsNullOrEmpty(Client) Then
            Try
                For Each ip As IPAddress In Dns.GetHostAddresses(Client)
                    If ip.AddressFamily = Sockets.AddressFamily.InterNetwork Then Return ip
                Next
            Catch ex As Exception

            End Try
        End If
        Return IP_GetFirstIP()
    End Function

    ''' <summary>
    ''' This computer's first IPv4 address that is not the loopback; else 127.0.0.1.
    ''' </summary>
    Public Shared Function IP_GetFirstIP() As IPAddress
        Try
            For Each ip As IPAddress In Dns.GetHostAddresses(Dns.GetHostName)
                If ip.AddressFamily = Sockets.AddressFamily.InterNetwork And Not IPAddress.IsLoopback(ip) Then Return ip
            Next
        Catch ex As Exception

        End Try
        For Each ni As NetworkInformation.NetworkInterface In NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
            If ni.OperationalStatus = NetworkInformation.OperationalStatus.Up Then
                For Each ua As NetworkInformation.UnicastIPAddressInformation In ni.GetIPProperties.UnicastAddresses
                    If ua.Address.AddressFamily = Sockets.AddressFamily.InterNetwork And Not IPAddress.IsLoopback(ua.Address) Then Return ua.Address
                Next
            End If
        Next
        Return IPAddress.Loopback
    End Function
#End Region

#Region "Lizenzserver"
    ''' <summary>
    ''' True if the licence server (web service WebServiceApp) answers isAlive with True.
    ''' </summary>
    Public Shared Function IsServerReachable() As Boolean
        Try
            Dim ws As New de.ixnovan.online.WebServiceApp
            ws.Timeout = 10000
            Return ws.isAlive()
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Registers (activates) a licence code with the licence server for this computer's ID.
    ''' True only if the server confirms the activation.
    ''' </summary>
    Public Shared Function SetLicence(ByVal LicenceCode As String, ByVal Produkt As String, ByVal Optionen As String, ByVal Firma As String, ByVal Name As String, ByVal PLZ As String, ByVal Ort As String, ByVal UniqueID As String, ByVal Email As String) As Boolean
        Try
            Dim ws As New de.ixnovan.online.WebServiceApp
            Return ws.LicenceActivate(LicenceCode, Produkt, Optionen, UniqueID, Firma, Name, PLZ, Ort, Email)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The options the licence server holds for a licence code.
    ''' </summary>
    Public Shared Function LizenzGetOptions(ByVal LicenceCode As String) As String
        Dim ws As New de.ixnovan.online.WebServiceApp
        Return ws.LicenceGetOptions(LicenceCode)
    End Function

    ''' <summary>
    ''' The licence as text without its checksum: the licence held in memory (GlobalLicenceString)
    ''' or else the licence file in LicenceFolder.
    ''' </summary>
    Public Shared Function LizenzAlsText(ByVal LicenceFolder As String) As String
        If GlobalLicenceString Is Nothing Then
            Return ShowLicenceFile(LicenceFolder)
        End If
        Dim strResult As String = ""
        For Each Zeile As String In GlobalLicenceString.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If Not Zeile.Contains("CheckSum") Then
                strResult &= Zeile & vbNewLine
            End If
        Next
        Return strResult
    End Function
#End Region

End Class
