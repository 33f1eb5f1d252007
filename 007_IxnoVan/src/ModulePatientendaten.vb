''' <summary>
''' Gets the current patient and writes appointments back, choosing by the Quelle value in section
''' Patientendaten of Kalender.ini: TurboMed, GDT, Request or Q-Med. The last patient read is kept
''' in the module field patient. That field is returned as is when no re-read is asked for, and it
''' stays unchanged when a source yields nothing or Quelle holds another value. The Request source
''' is a file handshake: an order file is written, the other program activated, and an answer file
''' polled, read as GDT and deleted.
''' </summary>
Module ModulePatientendaten
    ' generelles Makromodul für die Patientendaten-Anbindung.
    ' Bei Gelegenheit um Anbindungschnittstellen erweitern.

    Private patient As ClassPPPatient

    ' liefert die Patientendaten des Aktuellen Patienten
    ' je nach Anbindung: Turbomed/Medidoc/...
    Public Function getPatientdata(Optional ByVal neuLesen As Boolean = True) As ClassPPPatient

        ' Passing False returns the cached patient without touching any source; before the first
        ' read that is Nothing.
        If Not neuLesen Then
            Return patient
        End If

        Select Case getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
            Case "TurboMed"
                ' When TurboMed is not running only a warning appears, and the previously cached
                ' patient is returned.
                If LaeuftTurboMed() Then
                    patient = getTMPatient()
                Else
                    Dim strMessageBoxText As String
                    strMessageBoxText = i18n("Can not find TurboMed. Please start it!")
                    MessageBox.Show(strMessageBoxText, i18n("Calender"), _
                       MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Case "GDT"
                Dim GDTinputFile As String
                GDTinputFile = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Input-Datei")
                patient = GDT_lesen(GDTinputFile)


            Case "Request"
                Dim strRequestOrderDatei As String
                Dim strRequestAntwortDatei As String
                Dim strRequestProgramm As String
                Dim myProgramm As Process
                Dim strMessageBoxText As String
                Dim i As Int32
                Dim orderFile As Xml.XmlDocument


                strRequestOrderDatei = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "RequestOrderDatei")
                strRequestAntwortDatei = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "RequestAntwortDatei")
                strRequestProgramm = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "RequestProgramm")

                myProgramm = Global.IxnoVan.isProgramRunning(strRequestProgramm)
                If myProgramm Is Nothing Then
                    strMessageBoxText = i18n("The program you selected for datarequest (%0) is not running.", strRequestProgramm) & vbNewLine
                    strMessageBoxText = strMessageBoxText & i18n("Please start it and try again!")
                    MessageBox.Show(strMessageBoxText, i18n("Calender"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Returning Nothing here leaves the cached patient untouched.
                    Return Nothing
                Else
                    ' Welche Datei?
                    orderFile = New Xml.XmlDocument
                    i = 0
                    ' The order asks the other program to select a patient; AppActivate then
                    ' brings that program to the front.
                    orderFile.LoadXml("<?xml version=""1.0""?>  <order type=""selectpatient""/>")
                    orderFile.Save(strRequestOrderDatei)
                    AppActivate(myProgramm.Id)

                    ' Polls every 200 ms. After 50 polls, about 10 seconds, the counter resets and
                    ' the user is asked whether to keep waiting: Yes waits another 10 seconds, No
                    ' leaves the loop.
                    While (Not System.IO.File.Exists(strRequestAntwortDatei))
                        System.Threading.Thread.Sleep(200)
                        i = i + 1
                        If i = 50 Then
                            i = 0
                            strMessageBoxText = i18n("The program you selected for datarequest (%0) is not answering.", strRequestProgramm) & vbNewLine
                            strMessageBoxText = strMessageBoxText & i18n("Do you want to continue waiting?")
                            If MessageBox.Show(strMessageBoxText, i18n("Calender"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                                Exit While
                            End If

                        End If
                    End While
                End If
                patient = GDT_lesen(strRequestAntwortDatei)
                ' Deleting the answer makes the next request wait for a fresh file instead of
                ' reading this one again.
                If System.IO.File.Exists(strRequestAntwortDatei) Then System.IO.File.Delete(strRequestAntwortDatei)
                ' Brings this program's own window back to the front after the exchange.
                AppActivate(Process.GetCurrentProcess.Id)


            Case "Q-Med"
                patient = getQMedPatInfoVar()
                ' An empty result only brings a message, yet it is still cached and returned.
                If patient.istLeer() Then
                    MessageBox.Show(i18n("No patient clicked..."))
                Else
                    ' patienten in Datenbank anlegen (falls nicht vorhanden)
                    DBPat_Save(patient)
                End If

        End Select

        Return patient
    End Function


    ''' <summary>
    ''' Differs from getPatientdata in three ways. The GDT input file is deleted after reading. The
    ''' Request case reads an answer file already present without sending an order. Q-Med matches no
    ''' case, so the cached patient is returned.
    ''' </summary>
    Public Function getPatientdataOnCommandline() As ClassPPPatient
        ' liefert den Patienten nur für den Aufruf von der Commandline
        Select Case getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
            Case "TurboMed"
                If LaeuftTurboMed() Then
                    patient = getTMPatient()
                Else
                    Dim strMessageBoxText As String
                    strMessageBoxText = i18n("Can not find TurboMed. Please start it!")
                    MessageBox.Show(strMessageBoxText, i18n("Calender"), _
                       MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Case "GDT"
                Dim GDTinputFile As String
                GDTinputFile = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Input-Datei")
                patient = GDT_lesen(GDTinputFile)
                If System.IO.File.Exists(GDTinputFile) Then System.IO.File.Delete(GDTinputFile)

            Case "Request"
                Dim strRequestAntwortDatei As String
                strRequestAntwortDatei = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "RequestAntwortDatei")
                patient = GDT_lesen(strRequestAntwortDatei)
                If System.IO.File.Exists(strRequestAntwortDatei) Then System.IO.File.Delete(strRequestAntwortDatei)

        End Select

        Return patient
    End Function

    Public Sub writeDateData(ByVal myTermin As ClassTermin, ByVal myPatient As ClassPPPatient)
        ' Writes the appointment to the same source chosen by Quelle; any other value writes
        ' nothing.
        Select Case getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")
            Case "TurboMed"
                addNewTextKarteikartenzeile("kal", "Termin" & vbNewLine & myTermin.getEintragKartei())

            Case "GDT"
                Dim GDTOutFile As String
                GDTOutFile = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Output-Datei")
                ' Only the day is passed; the time of day is dropped.
                GDT_schreiben(GDTOutFile, myPatient, myTermin.getDatumVon().Date, myTermin.getEintragKartei(), myTermin.getID())

            Case "Request"
                Dim strRequestOrderDatei As String
                Dim antwortFile As Xml.XmlDocument
                strRequestOrderDatei = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "RequestOrderDatei")
                antwortFile = New Xml.XmlDocument
                ' A fixed storeitem template is parsed and its empty attributes filled. Values set
                ' through InnerText are escaped on save, so quotes or ampersands in the entry text
                ' keep the file well-formed.
                antwortFile.LoadXml("<?xml version=""1.0"" encoding=""ISO-8859-1""?><order type=""storeitem"">  <item kind="""" title="""" id="""" application="""" patientid=""""/></order>")
                antwortFile.SelectSingleNode("/order/item/@kind").InnerText = "Termin"
                antwortFile.SelectSingleNode("/order/item/@title").InnerText = myTermin.getEintragKartei()
                antwortFile.SelectSingleNode("/order/item/@id").InnerText = myTermin.getID()
                antwortFile.SelectSingleNode("/order/item/@application").InnerText = "kalender"
                antwortFile.SelectSingleNode("/order/item/@patientid").InnerText = myPatient.getPatientennummer
                antwortFile.Save(strRequestOrderDatei)

            Case "Q-Med"
                ' The DDE command is sent only after the file entry succeeded; it passes patient
                ' number, short date and appointment ID as quoted arguments.
                If Not QMed_AddKarteikartenzeile(myTermin, myPatient.getPatientennummer) Then
                    MessageBox.Show(i18n("No file-entry created"))
                Else
                    SendQMedDDECommand("Call procedure SBPRAXIS.M_STARTUP_MU/SetNextTermin (""" & myPatient.getPatientennummer & """,""" & _
                         myTermin.getDatumVon.ToShortDateString() & """,""" & myTermin.getID() & """)")
                End If

        End Select
    End Sub
End Module
