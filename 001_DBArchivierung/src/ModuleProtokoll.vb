Imports System.IO

Module ModuleProtokoll

    Private Const logDateiName As String = "protokoll.log"
    ''' <summary>
    ''' Stays Nothing until StartLog succeeds, so Log and StopLog do nothing before that.
    ''' </summary>
    Private logDatei As StreamWriter

    ' Open the log file for appending
    Public Function StartLog() As Boolean
        Try
            ' AppendText creates the file if it is missing and otherwise appends, so entries from
            ' earlier runs are kept.
            logDatei = File.AppendText(getAppPath() & logDateiName)
            logDatei.WriteLine("----- " & i18n("Start") & i18n(" Protocol") & " {0} -----", Now)
            logDatei.Flush()

        Catch e As Exception
            ' Any failure, such as a locked file, is reported only through the False return value.
            Return False
        End Try


        Return True

    End Function

    'Close File
    Public Sub StopLog()
        ' Without a successful StartLog there is nothing to close.
        If logDatei Is Nothing Then Exit Sub
        logDatei.WriteLine("----- " & i18n("End") & i18n(" Protocol") & " {0} -----", Now)
        logDatei.Close()

    End Sub

    Public Function gibBenutzer() As String
        ' Gives an identity such as "user@computer" that Log writes into each entry header.
        Return SystemInformation.UserName & "@" & getComputerName()
    End Function


    'Protokolliert die Meldung in der Log-Datei
    Public Sub Log(ByVal logMessage As String)

        If logDatei Is Nothing Then Exit Sub
        logDatei.Write(vbNewLine & "Log Entry : ")
        ' Writes the header as user@computer, then time, then date, separated by slashes.
        logDatei.WriteLine("{0} / {1} / {2}", gibBenutzer, System.DateTime.Now.ToLongTimeString, System.DateTime.Now.ToLongDateString)
        logDatei.WriteLine("  :{0}", logMessage)
        logDatei.WriteLine("-------------------------------")
        ' Flushing after each entry gets it to disk even if StopLog is never called.
        logDatei.Flush()

    End Sub

End Module
