Imports System.IO

Module ModuleProtokoll


    Private Const logDateiName As String = "protokoll.log"
    ''' <summary>
    ''' Open from StartLog to StopLog. Log needs a successful StartLog first, otherwise this is
    ''' Nothing.
    ''' </summary>
    Private logDatei As StreamWriter
    ' Startet das Logging und öffnet die logdatei.
    ' gibt true zurück, wenn die logdatei angelegt werden konnte
    Public Function StartLog() As Boolean
        Try
            ' Appends, so earlier sessions stay in the file.
            logDatei = System.IO.File.AppendText(getAppPath() & logDateiName)
            logDatei.WriteLine("----- " & i18n("Start") & i18n(" Protocol") & " {0} -----", Now())
            ' Puts the header on disk even if the program ends without StopLog.
            logDatei.Flush()
        Catch ex As System.Exception
            Return False
        End Try
        Return True
    End Function

    ' Stoppt die Logging und schließt die Protokolldatei.
    Public Sub StopLog()
        If logDatei Is Nothing Then
            Exit Sub
        End If
        logDatei.WriteLine("----- " & i18n("End") & i18n(" Protocol") & " {0} -----", Now())
        ' Log must not be called after this close.
        logDatei.Close()

    End Sub

    ' liefert einen zusammen gesetzten Nutzernamen (name@rechnername)
    Public Function gibBenutzer() As String
        Return System.Windows.Forms.SystemInformation.UserName + "@" + getComputerName()
    End Function

    ' ergaenzt einen Eintrag und schreibt ihn in die Protokoll-
    ' datei.
    Public Sub Log(ByVal logMessage As String)
        logDatei.Write(ControlChars.CrLf & "Log Entry : ")
        logDatei.WriteLine("{0} / {1} / {2}", gibBenutzer(), DateTime.Now.ToLongTimeString(), DateTime.Now.ToLongDateString())
        logDatei.WriteLine("  :{0}", logMessage)
        logDatei.WriteLine("-------------------------------")
        logDatei.Flush()
    End Sub


End Module
