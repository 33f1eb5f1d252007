Option Explicit On 

''' <summary>
''' Both API declarations use the ANSI variants, so section, key and value strings are passed as
''' ANSI text.
''' </summary>
Module ModINI
    ' Returns the in INI datei in Section "Sektion" in "Titel"
    ' gespeicherten String
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias _
    "GetPrivateProfileStringA" (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, ByVal lpDefault As String, _
    ByVal lpReturnedString As System.Text.StringBuilder, _
    ByVal nSize As Int32, ByVal lpFileName As String) As Int32

    'Speichert einen String in der INI datei in Section "Sektion" in "Titel"
    ' Section, key and value go in as plain ANSI strings (LPStr): Mono cannot copy a Nothing back from
    ' VB's default by-reference string marshalling, which the delete functions below pass.
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias _
    "WritePrivateProfileStringA" (<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpApplicationName As String, _
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpKeyName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpString As String, _
    ByVal lpFileName As String) As Int32

    Public Function IniWriteString(ByVal Sektion As String, ByVal Titel As String, ByVal Inhalt As String, ByVal Datei As String) As Long
        ' Geben Sie hier den Sektionsnamen, den Titel und
        ' den dazugehörigen Inhalt an.
        IniWriteString = WritePrivateProfileString(Sektion, Titel, Inhalt, Datei)
    End Function

    Public Function IniDeleteString(ByVal Sektion As String, ByVal Titel As String, ByVal Datei As String) As Long
        ' A Nothing value makes WritePrivateProfileString remove the key Titel from the section.
        Dim Inhalt As String = Nothing
        ' Geben Sie hier den Sektionsnamen, den Titel und
        ' den dazugehörigen Inhalt an.
        IniDeleteString = WritePrivateProfileString(Sektion, Titel, Inhalt, Datei)
    End Function

    Public Function IniDeleteSektion(ByVal Sektion As String, ByVal Datei As String) As Long
        Dim Inhalt As String = Nothing
        ' A Nothing key makes WritePrivateProfileString remove the whole section together with all
        ' its keys.
        Dim Titel As String = Nothing
        ' Geben Sie hier den Sektionsnamen, den Titel und
        ' den dazugehörigen Inhalt an.
        IniDeleteSektion = WritePrivateProfileString(Sektion, Titel, Inhalt, Datei)
    End Function

    Public Function IniDeleteAllSektion(ByVal Datei As String) As Long
        Dim Sektion As String = Nothing
        Dim Inhalt As String = Nothing
        Dim Titel As String = Nothing
        ' Geben Sie hier den Sektionsnamen, den Titel und
        ' den dazugehörigen Inhalt an.
        IniDeleteAllSektion = WritePrivateProfileString(Sektion, Titel, Inhalt, Datei)
    End Function

    Public Function IniReadString(ByVal Sektion As String, ByVal Titel As String, ByVal Datei As String) As String
        Dim ReturnVar As String = ""
        Dim ReturnLength As Integer

        Try
            ' Values longer than the 32768-character buffer come back truncated. A missing key or
            ' file yields the default "".
            Dim sb As New System.Text.StringBuilder(32768) ' Puffer vorbereiten
            ReturnLength = GetPrivateProfileString(Sektion, Titel, ReturnVar, sb, 32768, Datei)
            IniReadString = sb.ToString()
        Catch ex As Exception
            IniReadString = ReturnVar
        End Try
        Return IniReadString
    End Function
End Module
