''' <summary>
''' Thin wrappers over the Win32 private profile API, used for reading and writing reorg.ini.
''' </summary>
Module ModINI
    ''' <summary>
    ''' FormStart declares its own fields with these names, which hide these inside that class.
    ''' </summary>
    Public DB_Pfad As String
    Public DB_Datei As String
    Public selAbtNr As Integer

    ''' <summary>
    ''' Ansi marshaling converts the strings to the system code page before the call.
    ''' </summary>
    Private Declare Ansi Function GetPrivateProfileString Lib "kernel32" _
    Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, ByVal lpDefault As String, _
    ByVal lpReturnedString As System.Text.StringBuilder, _
    ByVal nSize As Int32, ByVal lpFileName As String) As Int32

    Private Declare Ansi Function WritePrivateProfileString Lib "kernel32" _
    Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, ByVal lpString As String, _
    ByVal lpFileName As String) As Int32

    Public DB_SOURCE As String = "Data source=c:\entwicklung\db\user.mdb;"
    Public DB_Provider As String = "Provider=Microsoft.Jet.OLEDB.4.0;"

    ' Ifunktion:    IniWriteString
    'Aufgabe:       Schreibt einen Eintrag in eine INI-Datei
    Public Function IniWriteString(ByVal Sektion As String, _
      ByVal Titel As String, ByVal Inhalt As String, _
      ByVal Datei As String) As Long
        Dim LngErgebnis As Long

        ' The API returns nonzero on success and zero on failure. That value is passed back
        ' unchanged.
        LngErgebnis = WritePrivateProfileString(Sektion, _
           Titel, Inhalt, Datei)

        Return LngErgebnis

    End Function

    ' ifunktion:     IniDeleteString
    'Aufgabe:       Löscht einen Eintrag aus einer INI-Datei
    Public Function IniDeleteString(ByVal Sektion As String, _
      ByVal Titel As String, ByVal Datei As String) As Long
        Dim LngErgebnis As Long
        Dim StrNull As String
        ' Das ist keine leere Zeichenkette, sondern ein
        ' Null-String (im Gegensatz zum Leerstring "")
        ' Ein Null-String wird von der API-Funktion so
        ' interpretiert, daß der Eintrag gelöscht wird!
        '
        ' Wird dagegen ein Leerstring übergeben, wird
        ' dieser auch geschrieben

        LngErgebnis = WritePrivateProfileString(Sektion, _
           Titel, StrNull, Datei)

        Return LngErgebnis

    End Function


    ' Ifunktion:     IniDeleteSektion
    'Aufgabe:       Löscht einen kompletten Abschnitt (Sektion)
    Public Function IniDeleteSektion(ByVal Sektion As String, _
      ByVal Datei As String) As Long
        Dim LngErgebnis As Long
        Dim StrNull As String, StrNull1 As String
        ' Das sind keine leeren Zeichenkette, sondern ein
        ' Null-String (im Gegensatz zum Leerstring "")
        ' Ein Null-String wird von der API-Funktion so
        ' interpretiert, daß der Eintrag gelöscht wird!
        '
        ' Wird dagegen ein Leerstring übergeben, wird
        ' dieser auch geschrieben

        LngErgebnis = WritePrivateProfileString(Sektion, _
           StrNull, StrNull1, Datei)

        Return LngErgebnis

    End Function

    ' Ifunktion:     IniDeleteAllSektion
    'Aufgabe:       Löscht alle Abschnitte einer INI-Datei
    Public Function IniDeleteAllSektion(ByVal Datei As String) As Long
        Dim LngErgebnis As Long
        Dim StrNull As String, StrNull1 As String, StrNull2 As String
        ' Das sind keine leeren Zeichenkette, sondern ein
        ' Null-String (im Gegensatz zum Leerstring "")
        ' Ein Null-String wird von der API-Funktion so
        ' interpretiert, daß der Eintrag gelöscht wird!
        '
        ' Wird dagegen ein Leerstring übergeben, wird
        ' dieser auch geschrieben

        LngErgebnis = WritePrivateProfileString(StrNull, _
           StrNull1, StrNull2, Datei)

        Return LngErgebnis

    End Function


    ' Ifunktion:     IniReadString
    '  Aufgabe:      Liest einen bestimmten Eintrag aus einer
    '                INI-Datei
    Public Function IniReadString(ByVal Sektion As String, _
      ByVal Titel As String, ByVal Datei As String) As String
        Dim StrTemp As String, StrStringErgebnis As String
        Dim LngErgebnis As Int32

        StrTemp = ""

        Try
            ' The buffer holds 32768 characters. Longer values come back cut to nSize - 1
            ' characters, because the API always reserves room for the terminating null.
            Dim Puffer As New System.Text.StringBuilder(32768)

            ' StrTemp is the default, so a missing file, section or key yields "". The returned
            ' character count is ignored.
            LngErgebnis = GetPrivateProfileString(Sektion, _
               Titel, StrTemp, Puffer, 32768, Datei)

            ' Mit ToString() wird der StringBuilder in einen
            ' String umgewandelt
            StrStringErgebnis = Puffer.ToString

        Catch
            ' On any exception the result is also "", so callers cannot tell a failure from an
            ' empty entry.
            StrStringErgebnis = StrTemp

        End Try

        Return StrStringErgebnis

    End Function

End Module
