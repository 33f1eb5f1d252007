Imports System.Net
Imports System.Runtime.InteropServices

''' <summary>
''' MAC addresses ("00:1A:2B:3C:4D:5E") as the licence's unique ID: of the licence server (ARP or
''' WMI) or of this computer.
''' </summary>
Public Class Class_GetMACAdr

    <DllImport("iphlpapi.dll", ExactSpelling:=True)> _
    Private Shared Function SendARP(ByVal DestIP As Integer, ByVal SrcIP As Integer, ByVal pMacAddr() As Byte, ByRef PhyAddrLen As Integer) As Integer
    End Function

    ''' <summary>
    ''' The MAC address of a host (name or IP) in the local network by an ARP request (Windows).
    ''' "" if it does not answer.
    ''' </summary>
    Public Function GetMacByIP_ARP(ByVal IP As String) As String
        Dim mac(5) As Byte
        Dim len As Integer = mac.Length
        If SendARP(BitConverter.ToInt32(GetIPv4(IP).GetAddressBytes, 0), 0, mac, len) <> 0 Then
            Return ""
        End If
        Return FormatMAC(mac, len)
    End Function

    ''' <summary>
    ''' The MAC address of a host (name or IP) read over WMI (root\cimv2 of that host): the
    ''' adapter that holds the address, else its first network adapter. "" if there is none.
    ''' </summary>
    Public Function GetMacByIP_MGMSCOPE(ByVal IP As String) As String
        Dim Adresse As String = GetIPv4(IP).ToString
        Dim Erster As String = ""
        Dim scope As New System.Management.ManagementScope("\\" & IP & "\root\cimv2")
        scope.Connect()
        Dim query As New System.Management.ObjectQuery("SELECT MACAddress, IPAddress FROM Win32_NetworkAdapterConfiguration WHERE IPEnabled = True")
        Using searcher As New System.Management.ManagementObjectSearcher(scope, query)
            For Each mo As System.Management.ManagementObject In searcher.Get
                If mo("MACAddress") Is Nothing Then Continue For
                If Erster = "" Then Erster = mo("MACAddress").ToString
                Dim ips() As String = CType(mo("IPAddress"), String())
                If ips IsNot Nothing AndAlso Array.IndexOf(ips, Adresse) >= 0 Then
                    Return mo("MACAddress").ToString
                End If
            Next
        End Using
        Return Erster
    End Function

    ''' <summary>
    ''' The MAC address of this computer's first working network adapter (not loopback); "" if
    ''' there is none.
    ''' </summary>
    Public Function GetMyMACAddress() As String
        For Each ni As NetworkInformation.NetworkInterface In NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
            If ni.NetworkInterfaceType <> NetworkInformation.NetworkInterfaceType.Loopback And ni.OperationalStatus = NetworkInformation.OperationalStatus.Up Then
                Dim mac() As Byte = ni.GetPhysicalAddress.GetAddressBytes
                If mac.Length > 0 Then Return FormatMAC(mac, mac.Length)
            End If
        Next
        Return ""
    End Function

    Private Shared Function GetIPv4(ByVal Host As String) As IPAddress
        For Each ip As IPAddress In Dns.GetHostAddresses(Host)
            If ip.AddressFamily = Sockets.AddressFamily.InterNetwork Then Return ip
        Next
        Throw New ArgumentException("Keine IPv4-Adresse für " & Host)
    End Function

    Private Shared Function FormatMAC(ByVal mac() As Byte, ByVal len As Integer) As String
        Dim teile(len - 1) As String
        For i As Integer = 0 To len - 1
            teile(i) = mac(i).ToString("X2")
        Next
        Return String.Join(":", teile)
    End Function

End Class
