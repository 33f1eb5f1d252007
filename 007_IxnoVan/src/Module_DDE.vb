''' <summary>
''' Talks to a patient-management program over DDE with NDde clients (service "OMNIS7", topic
''' "DDE"): it reads patient master data and dated entries, sends commands, and writes or deletes
''' appointment lines in the patient file. Nearly every public action first calls
''' QMed_CheckTopWindow, which reads window-name patterns from QMedWindows.txt, asks the server for
''' its top window and blocks while a listed window is open. Most calls open a fresh connection,
''' execute or request one item and close it. Text is exchanged with umlauts and quotes written as
''' \'xx escapes. Long text is pushed into server-side buffers in 100-character chunks before the
''' command that uses it runs. GetQMedPatient instead has the server write a comma-separated file
''' and polls for it, filling the shared Patient field.
''' </summary>
Module Module_DDE

    ''' <summary>
    ''' Field paths on the server side; only the ID path is public, the rest are private to this
    ''' module.
    ''' </summary>
    Public Const QMed_Var_PatID As String = "SBPRAXIS.F_PAT.PA_ID"
    Private Const QMed_Var_PatName As String = "SBPRAXIS.F_PAT.PA_NAME"
    Private Const QMed_Var_PatVorname As String = "SBPRAXIS.F_PAT.PA_VORNAME"
    Private Const QMed_Var_PatTitel As String = "SBPRAXIS.F_PAT.PA_TITEL"
    Private Const QMed_Var_PatAnrede As String = "SBPRAXIS.F_PAT.PA_ANREDE"
    Private Const QMed_Var_PatGeb As String = "SBPRAXIS.F_PAT.PA_GEB"
    Private Const QMed_Var_PatStr As String = "SBPRAXIS.F_PAT.PA_STR"
    Private Const QMed_Var_PatOrt As String = "SBPRAXIS.F_PAT.PA_ORT"
    Private Const QMed_Var_PatPLZ As String = "SBPRAXIS.F_PAT.PA_PLZ"
    Private Const QMed_Var_PatTel As String = "SBPRAXIS.F_PAT.PA_TEL_1"
    Private Const QMed_Var_PatEmail As String = "SBPRAXIS.F_PAT.PA_EMAIL"


    ''' <summary>
    ''' Shared instance that GetQMedPatient fills and returns on every call, so callers all get the
    ''' same object, and fields not overwritten keep values from an earlier call.
    ''' </summary>
    Private Patient As New ClassPPPatient

    ''' <summary>
    ''' One dated entry of a patient, parsed from a "date^kind^text" segment of the PP_PAT reply.
    ''' </summary>
    Public Structure strucBeDat
        Public Datum As DateTime
        Public Art As String
        Public Text As String
    End Structure

    ''' <summary>
    ''' Returns Nothing when the window check blocks. Otherwise it returns a patient that may be
    ''' empty or partly filled, because any exception inside the outer Try is swallowed.
    ''' </summary>
    Public Function GetQMedPatInfoVar() As ClassPPPatient

        Dim NewPatient As New ClassPPPatient
        Dim strResults As String
        Dim lngMaxLength As Integer

        Dim strucBDat() As strucBeDat

        strResults = ""
        lngMaxLength = 0

        If Not QMed_CheckTopWindow() Then
            Return Nothing
        Else

            ' Runs the server procedure that prepares the patient item, then pauses 50 ms before
            ' the item is requested. SendQMedDDECommand repeats the window check on its own.
            SendQMedDDECommand("Call Procedure SBPRAXIS.M_STARTUP_MU/DDESetPatInfo")
            Threading.Thread.Sleep(50)

            Try

                Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")
                    client.Connect()

                    ' The reply is "id;title;salutation;surname;first
                    ' name;street;zip;city;phone;birth date;private[;email]|date^kind^text|...|".
                    ' Escapes are decoded before splitting, so decoded characters cannot clash
                    ' with the separators.
                    Dim strAllPatData As String = ConvertFromRTFFormat(client.Request("SBPRAXIS.m_PP.PP_PAT", 10000))
                    'Letztes Trennzeichen, wenn vorhanden, abschneiden
                    strAllPatData = strAllPatData.Substring(0, strAllPatData.Length - 1)

                    ' Nothing is parsed unless a "|" exists at a position after 0. Without one, an
                    ' empty non-null patient is returned.
                    If strAllPatData.IndexOf("|") > 0 Then
                        Dim Stammdaten As String = strAllPatData.Split("|"c)(0)
                        NewPatient.setPatientennummer(Stammdaten.Split(";"c)(0))
                        NewPatient.setTitel(Stammdaten.Split(";"c)(1))
                        NewPatient.setAnrede(Stammdaten.Split(";"c)(2))
                        NewPatient.setNachname(Stammdaten.Split(";"c)(3))
                        NewPatient.setVorname(Stammdaten.Split(";"c)(4))
                        NewPatient.setStrasse(Stammdaten.Split(";"c)(5))
                        NewPatient.setPlz(Stammdaten.Split(";"c)(6))
                        NewPatient.setOrt(Stammdaten.Split(";"c)(7))
                        NewPatient.setTel(Stammdaten.Split(";"c)(8))
                        ' An unparsable birth date throws to the outer Catch, leaving the fields
                        ' set so far and no BDat.
                        NewPatient.setGeburtsdatum(Convert.ToDateTime(Stammdaten.Split(";"c)(9)))
                        NewPatient.setPrivat(Stammdaten.Split(";"c)(10))
                        ' The email field is optional: with only 11 master fields the index throws
                        ' and Email stays unset.
                        Try
                            NewPatient.Email = Stammdaten.Split(";"c)(11)
                        Catch ex As Exception

                        End Try

                        Dim arrBDat() As String = strAllPatData.Split("|"c)
                        ReDim strucBDat(-1)
                        ' Index 0 holds the master data and the last segment is not read. For
                        ' "M|d1^a^t|d2^b^u" the array has 3 elements, so only i = 1 is parsed.
                        For i As Integer = 1 To arrBDat.Length - 2

                            ' The array grows by one before parsing. A segment that fails to parse
                            ' leaves an entry with default values (MinValue date, Nothing strings)
                            ' rather than being dropped.
                            ReDim Preserve strucBDat(strucBDat.Length)
                            Try
                                strucBDat(strucBDat.Length - 1).Datum = Convert.ToDateTime(arrBDat(i).Split("^"c)(0)).Date
                                strucBDat(strucBDat.Length - 1).Art = arrBDat(i).Split("^"c)(1)
                                strucBDat(strucBDat.Length - 1).Text = arrBDat(i).Split("^"c)(2)
                            Catch ex As Exception

                            End Try

                        Next
                        NewPatient.BDat = strucBDat

                    End If

                    client.Disconnect()
                    ' Exit Try leaves the Using block, which disposes the client after the
                    ' explicit disconnect.
                    Exit Try

                End Using

            Catch ex As Exception

            End Try
        End If

        Return NewPatient

    End Function

    ''' <summary>
    ''' Fire-and-forget execute with a 10 s timeout. It does nothing when the window check fails,
    ''' and shows the command text in a message box when the DDE call throws.
    ''' </summary>
    Public Sub SendQMedDDECommand(ByVal CommandString As String)

        If Not QMed_CheckTopWindow() Then
            Exit Sub
        End If

        Try

            Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")
                client.Connect()
                client.Execute(CommandString, 10000)
                client.Disconnect()
            End Using
        Catch ex As Exception
            MessageBox.Show("Error send command to QMed:" & vbNewLine & CommandString)
        End Try

    End Sub

    ''' <summary>
    ''' Requests one item with a 10 s timeout and returns Nothing on any failure. It does not run
    ''' the window check, which lets QMed_CheckTopWindow use it without recursion.
    ''' </summary>
    Public Function SendQMedDDERequest(ByVal CommandString As String) As String

        Try
            Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")
                client.Connect()
                Dim strResult As String = client.Request(CommandString, 10000)
                client.Disconnect()

                Return strResult
            End Using
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' The server evaluates an expression and writes the result into the file QMed_RequestFile,
    ''' which this method then polls for and reads. On any exception only the first name and surname
    ''' of the shared Patient are cleared, and it is returned anyway.
    ''' </summary>
    Public Function GetQMedPatient() As ClassPPPatient
        Try

            Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")

                client.Connect()
                Dim CommandString As String
                ' The field order here fixes the column order read back at arrPatData: ID,
                ' surname, first name, salutation, title, birth date, street, zip, city, phone.
                CommandString = "Call procedure SBPRAXIS.P_MEDORGANIZER/$evalExpression ('[PA_ID],[PA_NAME],[PA_VORNAME],[PA_ANREDE],[PA_TITEL],[PA_GEB],[PA_STR],[PA_PLZ],[PA_ORT],[PA_TEL_1]','" & QMed_RequestFile & "')"
                Try
                    ' Deleting an old file first ensures the poll below only finds the file
                    ' written for this request.
                    System.IO.File.Delete(QMed_RequestFile)
                Catch ex As Exception
                End Try
                client.Execute(CommandString, 60000)
                client.Disconnect()
                'Schauen ob Datei da ist
                Dim lngMaxWait As Integer
                Try
                    ' The limit counts loop iterations, not milliseconds. A missing, non-numeric
                    ' or out-of-range Int32 setting falls back to 1,000,000.
                    lngMaxWait = Convert.ToInt64(ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "Allgemein", "WaitForQMedFile"))
                Catch ex As Exception
                    lngMaxWait = 1000000
                End Try

                Dim blnSeltsam As Boolean = False
                Try
                    ' The setting string is converted implicitly, so "True" or "False" work.
                    ' Anything else throws and leaves the flag False.
                    blnSeltsam = ModuleINI.getSetting(ModuleGlobal.getAppPath() & "Kalender.ini", "Allgemein", "SeltsamerRechner")
                Catch ex As Exception
                End Try

                ModuleGlobal.Wait(1)

                If blnSeltsam Then
                    Dim i As Integer
                    Dim Ausfuehren As New Process
                    Ausfuehren.StartInfo.FileName = "seltsam.bat"
                    Ausfuehren.StartInfo.Arguments = Application.StartupPath & "\*.ini"
                    Ausfuehren.StartInfo.CreateNoWindow = True
                    Ausfuehren.StartInfo.UseShellExecute = False
                    Try
                        ' Empty counting loop used as a busy delay of lngMaxWait iterations before
                        ' the batch file is started.
                        For i = 0 To lngMaxWait
                        Next
                        Ausfuehren.Start()
                        ' Waits at most 2 s for the batch to finish. A missing batch file throws
                        ' on Start and shows the message instead.
                        Ausfuehren.WaitForExit(2000)
                    Catch ex As Exception
                        MessageBox.Show("Seltsam.bat nicht gefunden... bitte im KalenderOrdner anlegen! Inhalt: Dir %1")
                    End Try
                    Ausfuehren.Dispose()
                End If

                ' Polls without sleeping. If the file never appears within lngMaxWait + 1
                ' iterations, Patient is returned unchanged.
                For i As Integer = 0 To lngMaxWait
                    If System.IO.File.Exists(QMed_RequestFile) Then
                        Dim lngWaitDelay As Integer
                        ' Once the file exists, a further busy loop of about 200 million
                        ' iterations runs before it is opened.
                        For lngWaitDelay = 0 To 200000000
                        Next lngWaitDelay

                        Dim objFSInputFile As New System.IO.FileStream(QMed_RequestFile, System.IO.FileMode.Open)
                        Dim objSRInputFile As System.IO.StreamReader

                        ' Code page 437 reads the file as OEM 437. Any other QMedCodePage value
                        ' uses the system default ANSI encoding.
                        Select Case QMedCodePage

                            Case 0
                                objSRInputFile = New System.IO.StreamReader(objFSInputFile, System.Text.Encoding.Default)
                            Case 437
                                objSRInputFile = New System.IO.StreamReader(objFSInputFile, System.Text.Encoding.GetEncoding(437))
                            Case Else
                                objSRInputFile = New System.IO.StreamReader(objFSInputFile, System.Text.Encoding.Default)

                        End Select

                        ' Only the first line is read and split on commas. Fewer than 10 fields
                        ' throw IndexOutOfRange, which ends in the Catch that blanks the names.
                        Dim arrPatData() As String = objSRInputFile.ReadLine.Split(","c)
                        objFSInputFile.Close()
                        objSRInputFile.Close()

                        'Die doofen Kommas in notesfeld werden versteckt und gleich selber übersetzt
                        Patient.setPatientennummer(QMed_DecodeStringFromDDE(arrPatData(0)))
                        Patient.setNachname(QMed_DecodeStringFromDDE(arrPatData(1)))
                        Patient.setVorname(QMed_DecodeStringFromDDE(arrPatData(2)))
                        Patient.setAnrede(QMed_DecodeStringFromDDE(arrPatData(3)))
                        Patient.setTitel(QMed_DecodeStringFromDDE(arrPatData(4)))
                        ' The birth date is converted directly, without escape decoding. An
                        ' unparsable value also ends in the Catch.
                        Patient.setGeburtsdatum(Convert.ToDateTime(arrPatData(5)))
                        Patient.setStrasse(QMed_DecodeStringFromDDE(arrPatData(6)))
                        Patient.setPlz(QMed_DecodeStringFromDDE(arrPatData(7)))
                        Patient.setOrt(QMed_DecodeStringFromDDE(arrPatData(8)))
                        Patient.setTel(QMed_DecodeStringFromDDE(arrPatData(9)))

                        ' Setting the counter to the limit makes this the last iteration, so the
                        ' file is read once.
                        i = lngMaxWait
                    End If
                Next i
            End Using
        Catch ex As Exception
            Patient.setVorname("")
            Patient.setNachname("")
        End Try

        Return Patient
    End Function

    ''' <summary>
    ''' Apostrophe and double quote are escaped first, because every later replacement inserts an
    ''' apostrophe that would otherwise be turned into \'92 as well. Example: "Jörg's" becomes
    ''' "J\'f6rg\'92s".
    ''' </summary>
    Public Function ConvertToRTFFormat(text As String) As String
        Dim neuerText As String = text
        neuerText = neuerText.Replace("'", "\'92")
        neuerText = neuerText.Replace("""", "\'93")
        neuerText = neuerText.Replace("ä", "\'e4")
        neuerText = neuerText.Replace("ö", "\'f6")
        neuerText = neuerText.Replace("ü", "\'fc")
        neuerText = neuerText.Replace("Ä", "\'c4")
        neuerText = neuerText.Replace("Ö", "\'d6")
        neuerText = neuerText.Replace("Ü", "\'dc")
        neuerText = neuerText.Replace("ß", "\'df")

        Return neuerText
    End Function

    ''' <summary>
    ''' Reverses ConvertToRTFFormat for the nine escapes it produces. Any other \'xx sequence is
    ''' left as it is.
    ''' </summary>
    Public Function ConvertFromRTFFormat(text As String) As String
        Dim neuerText As String = text

        neuerText = neuerText.Replace("\'e4", "ä")
        neuerText = neuerText.Replace("\'f6", "ö")
        neuerText = neuerText.Replace("\'fc", "ü")
        neuerText = neuerText.Replace("\'c4", "Ä")
        neuerText = neuerText.Replace("\'d6", "Ö")
        neuerText = neuerText.Replace("\'dc", "Ü")
        neuerText = neuerText.Replace("\'df", "ß")
        neuerText = neuerText.Replace("\'92", "'")
        neuerText = neuerText.Replace("\'93", """")

        Return neuerText
    End Function

    'War vorher in klseQMedFunctions, macht aber nur bei DDE Uebergabe sinn!! 
    Public Function QMed_EncodeStringForDDE(ByVal text As String) As String
        ' Same escape set as ConvertToRTFFormat, applied in a different order.
        Dim neuerText As String = text
        neuerText = neuerText.Replace("ä", "\'e4")
        neuerText = neuerText.Replace("ö", "\'f6")
        neuerText = neuerText.Replace("ü", "\'fc")
        neuerText = neuerText.Replace("Ä", "\'c4")
        neuerText = neuerText.Replace("Ö", "\'d6")
        neuerText = neuerText.Replace("Ü", "\'dc")
        neuerText = neuerText.Replace("ß", "\'df")
        'Das unten kann dann Aerger geben... aber de facto haben wir ja auch '' oder " in 6.8.003
        neuerText = neuerText.Replace("'", "\'92")
        neuerText = neuerText.Replace("""", "\'93")

        Return neuerText
    End Function

    'War vorher in klseQMedFunctions, macht aber nur bei DDE Uebergabe sinn!! 
    Public Function QMed_DecodeStringFromDDE(ByVal text As String) As String
        ' Same mapping as ConvertFromRTFFormat. Each escape is a distinct four-character sequence,
        ' so the order of replacements does not change the result.
        Dim neuerText As String = text

        neuerText = neuerText.Replace("\'e4", "ä")
        neuerText = neuerText.Replace("\'f6", "ö")
        neuerText = neuerText.Replace("\'fc", "ü")
        neuerText = neuerText.Replace("\'c4", "Ä")
        neuerText = neuerText.Replace("\'d6", "Ö")
        neuerText = neuerText.Replace("\'dc", "Ü")
        neuerText = neuerText.Replace("\'df", "ß")
        neuerText = neuerText.Replace("\'92", "'")
        neuerText = neuerText.Replace("\'93", """")

        Return neuerText
    End Function

    'Jahrgang 2012 ungetestet!
    Public Function QMed_ActivatePatient(ByVal PatID As Integer) As Boolean
        ' Returns False without contacting the server when the window check fails, because
        ' Erfolgreich is still at its default. Otherwise it returns True unless the execute
        ' throws.
        Dim Erfolgreich As Boolean

        If QMed_CheckTopWindow() = False Then Exit Function

        Erfolgreich = True
        Try
            Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")
                client.Connect()
                Dim CommandString As String
                CommandString = "Call procedure SBPRAXIS.M_PATIENT/44 (con('#',"

                ' The integer ID is appended unquoted inside the con('#', ...) argument, with a 60
                ' s timeout.
                CommandString = CommandString & PatID & "))"
                client.Execute(CommandString, 60000)
                client.Disconnect()
            End Using

        Catch ex As Exception
            Erfolgreich = False
        End Try
        Return Erfolgreich
    End Function

    ''' <summary>
    ''' Returns False if the window check fails or the execute throws. True is set only after the
    ''' command and disconnect succeed.
    ''' </summary>
    Public Function QMed_LoadPatToCurrentQMedList(ByVal PatID As String) As Boolean
        Dim Erfolgreich As Boolean

        If QMed_CheckTopWindow() = False Then Exit Function

        Try
            Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")
                client.Connect()
                Dim CommandString As String
                PatID = PatID.Trim
                ' The trimmed ID is inserted unquoted as the second argument, after a leading 0.
                CommandString = "Call procedure SBPRAXIS.CMD.PatientInListe (0," & PatID & ")"

                client.Execute(CommandString, 60000)
                client.Disconnect()
                Erfolgreich = True
            End Using

        Catch ex As Exception
            Erfolgreich = False
        End Try
        Return Erfolgreich
    End Function


    'Ungetestet Jahrgang 2012
    Public Sub QMed_CallPatient(ByVal PatID As Integer, ByVal TerminID As Integer)

        ' Sends patient and appointment IDs as two numeric arguments. Failures are reported only
        ' through the message box.
        If QMed_CheckTopWindow() = False Then Exit Sub

        Dim CommandString As String
        Dim temp As String
        Try
            Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")
                client.Connect()

                CommandString = "Call procedure SBPRAXIS.P_MEDORGANIZER/$zeigePatient ("
                temp = CommandString & CStr(PatID) & "," & CStr(TerminID) & ")"
                CommandString = temp
                client.Execute(CommandString, 60000)
                client.Disconnect()

            End Using
        Catch ex As Exception
            MessageBox.Show("Irgendwie konnte der Patient nicht aufgerufen werden")
        End Try

    End Sub

    ''' <summary>
    ''' Writes one appointment as a line in the patient's file. It builds the display text, loads it
    ''' and the appointment ID into the server's text buffers, then executes the write command. It
    ''' returns False when the window check blocks or anything throws, for example a short date or
    ''' time string.
    ''' </summary>
    Public Function QMed_AddKarteikartenzeile(ByVal Termin As ClassTermin, ByVal PatID As Integer) As Boolean
        Dim Erfolgreich As Boolean
        Dim i, j As Integer
        If QMed_CheckTopWindow() = False Then Exit Function

        Erfolgreich = True

        Try
            Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")
                client.Connect()
                Dim CommandString As String
                Dim Ressourcen As String
                Dim PrimaryRessource As String
                Dim Textfeld As String
                Dim AlsBDat As String

                'Achtung mit Probekalendern aufpassen

                CommandString = "Call procedure SBPRAXIS.M_PATIENT/44 (con('#',"
                PrimaryRessource = ""
                ' Joins the names of the primary resources with ";" and no trailing separator. For
                ' example, two resources give "A;B".
                For i = 0 To Termin.countPrimaryRessourcen - 1
                    PrimaryRessource = PrimaryRessource & ModuleDatenbank.DBGetRessourceZuID(Termin.itemPrimaryRessource(i)).getName()
                    If Not i = Termin.countPrimaryRessourcen - 1 Then
                        PrimaryRessource = PrimaryRessource & ";"
                    End If
                Next
                Ressourcen = ""
                For j = 0 To Termin.countRessourcen - 1
                    Ressourcen = Ressourcen & ModuleDatenbank.DBGetRessourceZuID(Termin.itemRessource(j)).getName()
                    If Not j = Termin.countRessourcen - 1 Then
                        Ressourcen = Ressourcen & ";"
                    End If
                Next
                Dim Anzeige As String
                Anzeige = ""
                ' A primary appointment shows only its resources. Otherwise the display is
                ' "resources / primary resources".
                If Termin.isPrimary Then
                    Anzeige = Ressourcen
                Else
                    Anzeige = Ressourcen & " / " & PrimaryRessource
                End If
                Dim temp As String
                temp = Termin.getText()

                ' The date parts rely on the short date format. With "dd.MM.yyyy", Substring(0, 6)
                ' yields "dd.MM." and Substring(8, 2) yields the two-digit year "yy". The patient
                ' number comes from Pat_NR_AIS, not from the PatID parameter.
                CommandString = "Call Procedure SBPRAXIS.M_STARTUP_MU/DDEWriteBDatLine ('TRM',"""",'" & Termin.getID() & "','" & CDate(Termin.getDatumVon()).ToShortDateString.Substring(0, 6) & "','" & CDate(Termin.getDatumVon()).ToShortDateString.Substring(8, 2) & "','" & Termin.Pat_NR_AIS.Trim & "',1,1)"

                ' Produces "HH:mm - HH:mm(display):text" when the short time format is at least
                ' five characters, as in "HH:mm". Shorter strings make Substring throw.
                Textfeld = CDate(Termin.getDatumVon()).ToShortTimeString.Substring(0, 5) & " - " & CDate(Termin.getDatumBis()).ToShortTimeString.Substring(0, 5) & "(" & Anzeige & "):" & temp

                If Termin.WebDeleted = True Then Textfeld = "ABGESAGT: " & Textfeld

                ' Escaping turns double quotes into \'93, so the text can sit inside the quoted
                ' DDE_Text_Add argument. CR becomes "_" and LF is removed to keep the text on one
                ' line.
                SendQMed_DDESetText(ConvertToRTFFormat(Textfeld).Replace(Chr(13), "_").Replace(Chr(10), ""))
                ' Both buffers are filled through separate connections, each with its own window
                ' check, before the write command below is executed.
                SendQMed_DDESetiText(CStr(Termin.getID()))
                client.Execute(CommandString, 10000)
                client.Disconnect()
                Erfolgreich = True
            End Using

        Catch ex As Exception
            Erfolgreich = False
        End Try

        Return Erfolgreich
    End Function


    Public Function QMed_DelKarteikartenzeile(ByVal PatID As Integer, ByVal TerminID As Integer) As Boolean
        Dim Erfolgreich As Boolean
        Dim CommandString As String

        If QMed_CheckTopWindow() = False Then Exit Function

        Erfolgreich = True


        Try

            Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")
                client.Connect()
                CommandString = "Call procedure SBPRAXIS.M_STARTUP_MU/DDEDelBDatLine ("
                CommandString = CommandString & "'" & CStr(TerminID) & "'," & CStr(PatID) & ")"
                ' This is the command that gets executed: the appointment ID goes in quotes and
                ' the patient ID goes in unquoted.
                CommandString = "Call procedure SBPRAXIS.M_STARTUP_MU.DDEDelBDatLine ('" & CStr(TerminID) & "'," & PatID & ")"

                client.Execute(CommandString, 60000)

                client.Disconnect()
                Erfolgreich = True
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Erfolgreich = False
        End Try

        ' The 500 ms pause follows every call, including failed ones, but not an early exit from
        ' the window check.
        System.Threading.Thread.Sleep(500)
        Return Erfolgreich
    End Function


    ''' <summary>
    ''' Executes an arbitrary command with a 60 s timeout. The Disconnected handler logs when the
    ''' Using block disposes the client. No return value is assigned, so the result is the Boolean
    ''' default.
    ''' </summary>
    Public Function SendDDECommand(ByVal CmdText As String) As Boolean
        If QMed_CheckTopWindow() = False Then Exit Function
        Dim p As New Class_Patient
        Try
            Using client As New NDde.Client.DdeClient("OMNIS7", "DDE")
                AddHandler client.Disconnected, AddressOf OnDisconnected

                client.Connect()
                client.Execute(CmdText, 60000)
            End Using
        Catch ex As Exception
            Console.ReadLine()
        End Try

    End Function


#Region "Asyncron execute command"

    ''' <summary>
    ''' Each completion callback in these regions casts AsyncState to a DdeClient. A matching Begin
    ''' call must therefore pass its client as the state object, or the cast throws and is caught.
    ''' </summary>
    Private Sub OnExecuteComplete(ar As IAsyncResult)

        ' Complete the asynchronous operation.
        Try
            ' Retrieve the client from the asynchronous state object.
            Dim client As NDde.Client.DdeClient = CType(ar.AsyncState, NDde.Client.DdeClient)
            client.EndExecute(ar)
            ' The server executed the command and this code is being run on
            ' the secondary thread... the user interface remains responsive
            ' to the user's input.

        Catch e As Exception
        End Try
    End Sub
#End Region

#Region "Asyncron"
    Private Sub OnPokeComplete(ar As IAsyncResult)

        ' complete the asynchronous operation.
        Try
            ' Retrieve the client from the asynchronous state object.
            Dim client As NDde.Client.DdeClient = CType(ar.AsyncState, NDde.Client.DdeClient)
            client.EndPoke(ar)
            ' The server accepted the poked item and this code is being run
            ' on the secondary thread... the user interface remains responsive
            ' to the user's input.
        Catch e As Exception
        End Try
    End Sub

    ' request callback
    Private Sub OnRequestComplete(ar As IAsyncResult)

        ' complete the asynchronous operation.
        Try
            ' Retrieve the client from the asynchronous state object.
            Dim client As NDde.Client.DdeClient = CType(ar.AsyncState, NDde.Client.DdeClient)
            client.EndRequest(ar)
            ' The server returned the data and this code is being run on the
            ' secondary thread... the user interface remains responsive to
            ' the user's input.
        Catch e As Exception
            ' Unlike the other callbacks, a failed request is shown to the user.
            MessageBox.Show("OnRequestComplete: " & e.Message)
        End Try
    End Sub

    ' start advise callback
    Private Sub OnStartAdviseComplete(ar As IAsyncResult)

        ' complete the asynchronous operation.
        Try
            ' Retrieve the client from the asynchronous state object.
            Dim client As NDde.Client.DdeClient = CType(ar.AsyncState, NDde.Client.DdeClient)
            client.EndStartAdvise(ar)
            ' The server began advising updates and this code is being run on
            ' the secondary thread... the user interface remains responsive
            ' to the user's input.
            ' If a server does not support advise loops, an exception will
            ' be thrown here with the "NotSupported" error.
        Catch e As Exception
        End Try
    End Sub

    ' stop advise callback
    Private Sub OnStopAdviseComplete(ar As IAsyncResult)

        ' complete the asynchronous operation.
        Try
            ' Retrieve the client from the asynchronous state object.
            Dim client As NDde.Client.DdeClient = CType(ar.AsyncState, NDde.Client.DdeClient)
            client.EndStopAdvise(ar)
            ' The server stopped advising updates and this code is being run
            ' on the secondary thread... the user interface remains responsive
            ' to the user's input.
        Catch e As Exception
        End Try
    End Sub

    ' advise callback
    Private Sub OnAdvise(sender As Object, args As NDde.Client.DdeAdviseEventArgs)

        ' This event is raised on a secondary thread... the user interface
        ' remains responsive to the user's input.

    End Sub


    ''' <summary>
    ''' Writes to the console whether the server ended the conversation or the client was disposed.
    ''' </summary>
    Private Sub OnDisconnected(ByVal sender As Object, ByVal args As NDde.Client.DdeDisconnectedEventArgs)
        Console.WriteLine("OnDisconnected: IsServerInitiated=" & args.IsServerInitiated.ToString & _
            " IsDisposed=" & args.IsDisposed.ToString())
    End Sub

#End Region

    ''' <summary>
    ''' Returns True only when the patterns file exists, is read, and the server's top window
    ''' matches no pattern. A missing file, a failed or empty request (Nothing.ToLower throws) or a
    ''' user who aborts twice all yield False, and callers then skip their DDE action.
    ''' </summary>
    Public Function QMed_CheckTopWindow() As Boolean
        QMed_CheckTopWindow = False
        Dim objSRInputFile As System.IO.StreamReader
        Dim FileName As String
        FileName = Application.StartupPath & "\QMedWindows.txt"
        Dim colWindows As New Collection
        Dim strFileContent As String
        Dim blnRunAllow As Boolean
        Dim blnUsersDecision As Boolean
        Dim strTopWindow As String
        If IO.File.Exists(FileName) Then

            Try
                'Die Fenster einlesen und in collection einfüllen
                objSRInputFile = New System.IO.StreamReader(FileName)
                strFileContent = objSRInputFile.ReadLine

                Do While Not strFileContent Is Nothing
                    ' Lines are trimmed and added without keys, so duplicates are allowed. An
                    ' empty line becomes an empty pattern, which every window name starts with, so
                    ' it always blocks.
                    colWindows.Add(strFileContent.Trim, , , )
                    strFileContent = objSRInputFile.ReadLine
                Loop


                objSRInputFile.Close()
                objSRInputFile.Dispose()
                blnRunAllow = True
                blnUsersDecision = False
                'Schleife für den Fall, dass ein Fenster überprüft werden muss
                strTopWindow = ""
                ' Repeats while a critical window is open. OK re-queries the top window. Cancel
                ' followed by Yes exits with blnRunAllow still True, so the result stays False.
                While blnRunAllow = True And blnUsersDecision = False

                    strTopWindow = SendQMedDDERequest("#top").ToLower.Trim
                    blnRunAllow = False

                    For Each StrTemp As String In colWindows
                        If StrTemp.Contains("*") Then
                            ' Removing "*" leaves a prefix. Patterns with or without it are both
                            ' matched by StartsWith, case-insensitively.
                            StrTemp = StrTemp.Replace("*", "").ToLower
                        End If
                        If strTopWindow.StartsWith(StrTemp.ToLower) Then
                            blnRunAllow = True
                        End If
                    Next
                    If blnRunAllow = True Then
                        If MessageBox.Show("Achtung! Es ist ein kritische Fenster in QMed geöffnet. Sie können diese Aktion nicht ausführen, solange das Fenster in QMed geöffnet ist." & vbNewLine & "Wechseln Sie zu QMed, schliessen Sie das Fenster und klicken Sie auf OK. Wenn Sie abbrechen wollen klicken Sie auf Abbrechen.", _
"QMed Fenster", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then
                            'Wenn User abbrechen will
                            If MessageBox.Show("ACHTUNG ACHTUNG dies kann zu Datenverlust führen. Wollen Sie wirklich abbrechen?", "Datenverlust", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                                blnUsersDecision = True
                                Exit While

                            End If
                        End If
                        'Ende Did User Abort
                    End If
                End While

                If Not blnRunAllow Then
                    QMed_CheckTopWindow = True
                End If

            Catch ex As Exception
                'doch kein Fehler...
            End Try
        Else
            'Keine Datei, kein Test...
        End If
    End Function

    ''' <summary>
    ''' Clears the server text buffer, then appends the text in chunks of at most 100 characters.
    ''' For 250 characters this sends Del, 100, 100 and 50, that is 4 commands. A final Add is
    ''' always sent, so for exactly 200 characters the last chunk is empty.
    ''' </summary>
    Public Sub SendQMed_DDESetText(ByVal Text As String)
        SendQMedDDECommand("call procedure SBPRAXIS.M_STARTUP_MU/DDE_Text_Del()")


        Dim int As Integer = 0
        Dim TextTemp As String = ""


        For i As Integer = 0 To Text.Length - 1
            TextTemp = TextTemp & Text(i).ToString
            int = int + 1

            'su kinto fehler fotem je ka!
            If int >= 100 Then

                ' The chunk is placed between double quotes unescaped. Callers escape quotes
                ' beforehand, as QMed_AddKarteikartenzeile does with ConvertToRTFFormat.
                SendQMedDDECommand("Call Procedure SBPRAXIS.M_STARTUP_MU/DDE_Text_Add(""" & CStr(TextTemp) & """)")
                TextTemp = ""
                int = 0

            End If
        Next

        SendQMedDDECommand("Call Procedure SBPRAXIS.M_STARTUP_MU/DDE_Text_Add(""" & CStr(TextTemp) & """)")
    End Sub
    ''' <summary>
    ''' Same chunking as SendQMed_DDESetText, applied to the second buffer, which holds the
    ''' appointment ID.
    ''' </summary>
    Public Sub SendQMed_DDESetiText(ByVal Text As String)
        SendQMedDDECommand("call procedure SBPRAXIS.M_STARTUP_MU/DDE_iText_Del()")


        Dim int As Integer = 0
        Dim TextTemp As String = ""


        For i As Integer = 0 To Text.Length - 1
            TextTemp = TextTemp & Text(i).ToString
            int = int + 1

            'su kinto fehler fotem je ka!
            If int >= 100 Then

                SendQMedDDECommand("Call Procedure SBPRAXIS.M_STARTUP_MU/DDE_iText_Add(""" & CStr(TextTemp) & """)")
                TextTemp = ""
                int = 0

            End If
        Next

        SendQMedDDECommand("Call Procedure SBPRAXIS.M_STARTUP_MU/DDE_iText_Add(""" & CStr(TextTemp) & """)")
    End Sub
    ''' <summary>
    ''' True as soon as one process with this name exists. It does not check whether that process
    ''' answers DDE.
    ''' </summary>
    Public Function QMED_LaeuftQMed() As Boolean
        'Testen ob QMed (OMNIS7) läuft
        Dim Q As System.Diagnostics.Process()
        Q = System.Diagnostics.Process.GetProcessesByName("OMNIS7")
        Dim x As System.Diagnostics.Process

        For Each x In Q

            Return True

        Next

        Return False
    End Function
    ''' <summary>
    ''' Parses the number between the first "[" and the first "]". For example, "Name [123]" gives
    ''' 123. With no "[", the start index becomes 0, so "12]" gives 12. A missing "]", a non-number
    ''' or a value outside the Integer range throws and returns -1.
    ''' </summary>
    Public Function ExtractPatID(ByVal text As String) As Integer
        Try
            text = text.Substring(text.IndexOf("[") + 1, text.IndexOf("]") - text.IndexOf("[") - 1)
            Return Convert.ToInt64(text)
        Catch ex As Exception
            Return -1
        End Try
    End Function
End Module
