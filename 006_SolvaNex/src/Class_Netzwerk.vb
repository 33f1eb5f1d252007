Imports System.Net

''' <summary>
''' Network and system settings for the database setup (Form_DBWizard, Form_MySQLAdmin).
''' </summary>
Public Class Class_Netzwerk

    ''' <summary>
    ''' True if the Windows user account control (UAC, EnableLUA) is switched on; with
    ''' showMessage the user is told that installing may then fail.
    ''' </summary>
    Public Shared Function CheckUACisRunning(Optional ByVal showMessage As Boolean = True) As Boolean
        Dim UAC As Boolean = False
        Try
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System")
                If key IsNot Nothing Then
                    UAC = (CInt(key.GetValue("EnableLUA", 0)) = 1)
                End If
            End Using
        Catch ex As Exception

        End Try
        If UAC And showMessage Then
            MessageBox.Show("Die Benutzerkontensteuerung ist aktiv. Bitte starten Sie die Installation als Administrator, sonst können der Dienst und die Freigabe möglicherweise nicht eingerichtet werden.", "Benutzerkontensteuerung", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Return UAC
    End Function

    ''' <summary>
    ''' This computer's first IPv4 address (FormTools.IP_GetFirstIP).
    ''' </summary>
    Public Shared Function GetMyFirstIP() As IPAddress
        Return FormTools.IP_GetFirstIP()
    End Function

    ''' <summary>
    ''' Shares Ordner in the network under Freigabename (Win32_Share.Create). False if the share
    ''' could not be made (rights, share exists, no WMI).
    ''' </summary>
    Public Function ShareAdd(ByVal Freigabename As String, ByVal Ordner As String) As Boolean
        Try
            Dim mc As New System.Management.ManagementClass("Win32_Share")
            Dim inParams As System.Management.ManagementBaseObject = mc.GetMethodParameters("Create")
            inParams("Path") = Ordner
            inParams("Name") = Freigabename
            inParams("Type") = 0
            Dim outParams As System.Management.ManagementBaseObject = mc.InvokeMethod("Create", inParams, Nothing)
            Return CInt(outParams("ReturnValue")) = 0
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
