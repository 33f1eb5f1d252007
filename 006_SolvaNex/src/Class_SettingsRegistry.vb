Imports Microsoft.Win32

''' <summary>
''' Settings of one application in the registry: HKEY_CURRENT_USER\Software\Praxis-Projekt\&lt;appName&gt;
''' (UpdateFromServer reads ServerUNC from there).
''' </summary>
Public Class Class_SettingsRegistry

    Private RegPath As String

    Public Sub New(ByVal Anwendungsname As String)
        RegPath = "Software\Praxis-Projekt\" & Anwendungsname
    End Sub

    ''' <summary>
    ''' The value of Schluessel, or Standardwert if it is not set.
    ''' </summary>
    Public Function GetStr(ByVal Schluessel As String, ByVal Standardwert As String) As String
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(RegPath)
            If key Is Nothing Then Return Standardwert
            Return CStr(key.GetValue(Schluessel, Standardwert))
        End Using
    End Function

    Public Sub SetStr(ByVal Schluessel As String, ByVal Wert As String)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(RegPath)
            key.SetValue(Schluessel, Wert)
        End Using
    End Sub

End Class
