' Synchronises one calendar resource between the local calendar database and an online appointment
' web service, and provides the user tab that authorises a patient for web appointments.
' OnlineSync works in fixed passes: it imports finished web bookings locally and removes them
' online, then cleans up past, duplicated or expired-reservation slots online, then pushes flagged
' patients as web users, and finally marks local appointments that were cancelled online. All
' progress goes through AddStatus. PatientAusAISLaden fills MyPatient, which the authorise button
' then saves.
Imports IxnoVan.de.ixnovan.online
Imports Qios.DevSuite.Components

Partial Public Class Form_WebApp
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    ''' <summary>
    ''' Param is indexed as a two-element sequence, with element 0 the calendar ID and element 1 the
    ''' resource ID. A non-numeric value throws here, before any service call.
    ''' </summary>
    Private Sub OnlineSync(ByVal Param As Object)

        Dim KalID As Integer = Integer.Parse(Param(0))
        Dim ResID As Integer = Integer.Parse(Param(1))

' Quelle comes from Kalender.ini in the application path, section Patientendaten. For the one
' source value handled, the sync stops early when QMED_LaeuftQMed returns False. Any other value
' skips this check and also skips every card-entry write further down.
Dim Quelle As String = ModuleINI.getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Quelle")
Select Case Quelle
    Case "Q-Med"
        If Not QMED_LaeuftQMed() Then
            AddStatus("Qmed wurde nicht gefunden. Keine Synchronisation möglich!")
            Exit Sub
        End If
End Select

        Dim MyService As New WebServiceApp
        ' The resource is looked up by ResID within KalID. Its KalRessID is the local resource
        ' that every local appointment built below is assigned to.
        Dim MyRessource As Class_Ressource = MyService.RessourceGetByID(ResID, KalID)
        AddStatus("Starte Sync für " & MyRessource.Name)

        'WebTerminarray vom Server holen
        Dim MyArray As Class_Termin() = MyService.Appointment_GetAll_ByRess(KalID, ResID)

        AddStatus(MyArray.Length & " Termine gefunden")
        Dim objT As Class_Termin

        'Bearbeitung
        For Each objT In MyArray
            ' First pass: a slot counts as a finished web booking when StatusWeb is set and
            ' Reserviert holds 1/1/2900. That is the value the reset branch below writes for a
            ' slot that is not reserved.
            If objT.StatusWeb And objT.Reserviert = #1/1/2900# Then
                Dim objKalT As New ClassTermin
                objKalT.addPrimaryRessource(MyRessource.KalRessID)
                objKalT.addRessource(MyRessource.KalRessID)
                objKalT.setDatumVon(DateTime.Parse(objT.DateBegin))
                ' The end time is the begin time plus Len minutes, so a 9:00 begin with Len 30
                ' ends at 9:30.
                objKalT.setDatumBis(DateTime.Parse(objT.DateBegin.AddMinutes(objT.Len)))
                objKalT.setText(objT.Text)
                'Daten auf WebTermin-Status setzen
                objKalT.isWebTermin = True
                objKalT.PatWebID = objT.PatIDweb
                objKalT.WebID = objT.id
                objKalT.WebDeleted = False

                ' The patient is linked only when PatIDais parses to a positive number and the
                ' loaded patient has a patient number above 0. A non-numeric ID lands in the empty
                ' Catch, so the appointment is still imported, just without a patient link.
                If objT.PatIDais <> "" Then
                    Try
                        If Integer.Parse(objT.PatIDais) > 0 Then
                            Dim MyAisPat As ClassPPPatient = DBPat_LoadbyAIS(objT.PatIDais)
                            If MyAisPat.getPatientennummer > 0 Then
                                objKalT.Pat_NR_AIS = objT.PatIDais
                                objKalT.PatName_text = MyAisPat.getNachname & " " & MyAisPat.getVorname & _
                                    " Geb:" & MyAisPat.getGeburtsdatum & " Tel:" & MyAisPat.getTel
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                End If

                AddStatus("Neuen Termin in IxnoVan eintragen.")
                ' The web appointment is deleted only after DBSetTermin succeeds. If the local
                ' save fails, the slot stays online and the next sync tries again. The sleeps
                ' throttle the service calls.
                If DBSetTermin(objKalT, False) Then

                    If objT.PatIDais <> "" Then
                        Select Case Quelle
                            Case "Q-Med"
                                If QMED_LaeuftQMed() Then
                                    If DBPat_LoadbyAIS(objT.PatIDais) IsNot Nothing Then
                                        AddStatus("Karteikarteneintrag erzeugt...")
                                        writeDateData(objKalT, DBPat_LoadbyAIS(objT.PatIDais))
                                    End If
                                End If
                        End Select
                    End If

                    AddStatus("WebTermin löschen...")
                    MyService.AppointmentDelete(objT)
                End If
                Threading.Thread.Sleep(100)
            End If
        Next

        'Termine löschen die eine abgelaufene Reservierung haben
        MyArray = MyService.Appointment_GetAll_ByRess(KalID, ResID)
        For Each objT In MyArray
            ' Second pass. Unreserved slots that begin in the past are deleted. Future ones are
            ' deleted only when a local appointment on the same resource overlaps their time
            ' range, so a slot already taken locally is no longer offered online.
            If objT.Reserviert = #1/1/2900# Then
                If objT.DateBegin < Date.Now() Then
                    'Löschen, Termin ist abgelaufen
                    AddStatus("Alter Termin wird gelöscht.")
                    MyService.AppointmentDelete(objT)
                    Threading.Thread.Sleep(100)
                Else
                    Dim objKalT As New ClassTermin
                    objKalT.setDatumVon(DateTime.Parse(objT.DateBegin))
                    objKalT.setDatumBis(DateTime.Parse(objT.DateBegin.AddMinutes(objT.Len)))
                    objKalT.addPrimaryRessource(MyRessource.KalRessID)
                    objKalT.addRessource(MyRessource.KalRessID)
                    'Termin lokal schon vorhanden?
                    If ModuleTermine.isDateOverlapping2(objKalT, MyRessource.KalRessID) Then
                        'Der Termin ist schon vorhanden.
                        'Dies verhindert wiederholte Termineinträge
                        AddStatus("Termin schon in lokaler Kalender-DB vorhanden... löschen")
                        MyService.AppointmentDelete(objT)
                        Threading.Thread.Sleep(100)
                    End If
                End If
            Else  'Abgelaufene Reservierungen auf "nicht reserviert" stellen
                ' For any other value, Reserviert is treated as a reservation expiry. Once it has
                ' passed, the web user from PatIDweb is deleted and the slot is freed. PatIDweb
                ' must parse as an integer, otherwise an exception leaves OnlineSync.
                If objT.Reserviert < Date.Now Then
                    AddStatus("Abgelaufene Reservierung. Termin zurücksetzen...")

                    'Registrierten User löschen
                    Dim iWebAppUserID As Integer = Integer.Parse(objT.PatIDweb)
                    Dim iWebAppKalID As Integer = objT.WebKalID
                    Dim objUser As Class_User = MyService.UserGetByWebID(iWebAppUserID, iWebAppKalID)
                    Threading.Thread.Sleep(50)
                    MyService.UserDelete(objUser)
                    Threading.Thread.Sleep(50)

                    'Termin freigeben. (Neu, nicht reserviert)
                    objT.StatusWeb = 0
                    objT.Reserviert = #1/1/2900#
                    objT.Text = ""
                    objT.PatIDweb = ""
                    objT.PatIDais = ""
                    objT.StatusAis = 0
                    MyService.AppointmentUpdate(objT)
                    Threading.Thread.Sleep(50)
                    MyService.ReminderDeleteByAppointmentID(objT.id)
                    Threading.Thread.Sleep(50)
                End If
            End If
        Next


        'Neue Patienten übertragen
        For Each objPat As ClassPPPatient In DBPat_LoadAllPatientWhereOnline()

            ' OnlineID -1 marks a patient never sent to the service. Once UserAdd succeeds, the ID
            ' on MyNewUser is saved back, so the next run takes the update branch. The e-mail
            ' serves as both Username and Email, and the patient number, which must parse as an
            ' integer, fills both PK_ID and AIS_ID.
            If objPat.OnlineID = -1 Then
                'Neuer Patient
                Dim MyNewUser As New Class_User
                MyNewUser.AIS_ID = Integer.Parse(objPat.getPatientennummer)
                MyNewUser.bestaetigt = True
                MyNewUser.Email = objPat.Email
                MyNewUser.Nachname = objPat.getNachname
                MyNewUser.Nutzungsbed = True
                MyNewUser.Ort = objPat.getOrt
                MyNewUser.PK_ID = Integer.Parse(objPat.getPatientennummer)
                MyNewUser.PLZ = objPat.getPlz
                MyNewUser.Str = objPat.getStrasse
                MyNewUser.Username = objPat.Email
                MyNewUser.Vorname = objPat.getVorname
                MyNewUser.Werbung = False
                MyNewUser.WK_ID = KalID

                AddStatus("User übertragen: " & MyNewUser.Nachname & " " & MyNewUser.Vorname)

                If MyService.UserAdd(MyNewUser) Then
                    objPat.OnlineID = MyNewUser.ID
                    DBPat_Save(objPat)
                End If

                Threading.Thread.Sleep(50)
            Else
                'Patient übertragen, Datum geändert 
                If objPat.OnlineTransfer Then
                    Dim MyExistingUser As Class_User = MyService.User_Get(objPat.OnlineID, KalID)
                    MyExistingUser.AIS_ID = objPat.getPatientennummer
                    MyExistingUser.Nachname = objPat.getNachname
                    MyExistingUser.Vorname = objPat.getVorname
                    MyExistingUser.Str = objPat.getStrasse
                    MyExistingUser.PLZ = objPat.getPlz
                    MyExistingUser.Ort = objPat.getOrt

                    AddStatus("User aktualisieren: " & MyExistingUser.Nachname & " " & MyExistingUser.Vorname)
                    MyService.User_Set(MyExistingUser)
                    Threading.Thread.Sleep(50)

                    'Transferflag löschen
                    objPat.OnlineTransfer = False
                    DBPat_Save(objPat)
                End If
            End If
        Next


        'Web-gelöschte Termine aktualisieren
        Dim colDelT As New ClassTerminCollection

        ' Final pass: the service returns the IDs of appointments deleted online. Each matching
        ' local entry is flagged WebDeleted while the lock is held, and a clone is queued so the
        ' database and card work below runs outside the lock. One ID can match several local
        ' entries.
        For Each dblDeletedID As Integer In MyService.AppointmentDelete_GetAll(KalID, ResID)
            Dim bGefunden As Boolean = False

            SyncLock colAlleTermine_pub
                For Each objKalTermin As ClassTermin In colAlleTermine_pub
                    If objKalTermin.WebID = dblDeletedID Then
                        objKalTermin.WebDeleted = True
                        bGefunden = True
                        colDelT.Add(objKalTermin.Clone)
                    End If
                Next
            End SyncLock

            ' A deleted ID with no local match is acknowledged here; matched IDs are acknowledged
            ' after the local save succeeds.
            If Not bGefunden Then
                MyService.AppointmentDelete_Del(KalID, ResID, dblDeletedID)
                Threading.Thread.Sleep(50)
            End If
        Next

        'Termine aktualisieren
        For Each objKalTermin As ClassTermin In colDelT
            'AK in DB updaten
            If DBSetTermin(objKalTermin, False) Then
                ' The deletion is acknowledged online only after the local save succeeds, so a
                ' failed save is seen again on the next sync.
                MyService.AppointmentDelete_Del(KalID, ResID, objKalTermin.WebID)
                Threading.Thread.Sleep(50)
            End If
            AddStatus("Aktualisiere abgesagten Termin...")

            'Karteikarteneintrag ändern.
            If objKalTermin.Pat_NR_AIS <> "" Then

                Select Case Quelle
                    Case "Q-Med"
                        If QMED_LaeuftQMed() Then

                            If DBPat_LoadbyAIS(objKalTermin.Pat_NR_AIS) IsNot Nothing Then

                                ' The card line for this patient number and local appointment ID
                                ' is removed and then rewritten from the updated appointment. A
                                ' failed removal shows a message box, but the rewrite still runs.
                                If QMed_DelKarteikartenzeile(objKalTermin.Pat_NR_AIS, objKalTermin.getID) = False Then  'Löschen der alten Zeile
                                    MessageBox.Show("Der Karteieintrag konnte nicht gelöscht werden")
                                End If

                                writeDateData(objKalTermin, DBPat_LoadbyAIS(objKalTermin.Pat_NR_AIS))
                                AddStatus("Karteikarteneintrag geändert...")

                            End If

                        End If

                End Select

            End If
        Next

        AddStatus("Sync. beendet...")

    End Sub

    Private Sub AddStatus(ByVal Text As String)
        ' The text gets a prefix of the current short date and short time in the current culture,
        ' joined by an underscore inside brackets.
        Text = "[" & Date.Now.ToShortDateString & "_" & Date.Now.ToShortTimeString & "] " & Text
        Try
            ' While SyncRunning is set, messages are buffered in Logs instead of touching the list
            ' box. Otherwise UI performs the add. Any exception is swallowed, so status output
            ' never interrupts the sync.
            If SyncRunning Then
                Logs.Add(Text)
            Else
                UI(Sub() lbox_Status.Items.Add(Text))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tp_User_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tp_User.Activated
        PatientAusAISLaden()
    End Sub

    Private Sub btn_QMedPatHolen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_QMedPatHolen.Click
        PatientAusAISLaden()
    End Sub

    Private Sub PatientAusAISLaden()
        ' This runs only once FormLoadOK is set. The Trim calls on the name parts keep an empty
        ' title or name suffix from leaving stray spaces. An exception while building the text
        ' leaves MyPatient and the fields unchanged.
        If FormLoadOK Then
            Try
                Dim objNeuPat As ClassPPPatient = getPatientdata(True)
                Dim sPatID As String = objNeuPat.getPatientennummer
                Dim sDaten As String = objNeuPat.getAnrede & vbCrLf
                sDaten = sDaten & (objNeuPat.getTitel & " " & objNeuPat.getVorname).Trim & " " & (objNeuPat.getNamenszusatz & " " & objNeuPat.getNachname).Trim & vbCrLf
                sDaten = sDaten & objNeuPat.getStrasse & vbCrLf & objNeuPat.getPlz & " " & objNeuPat.getOrt & vbCrLf
                sDaten = sDaten & "Tel.: " & objNeuPat.getTel & vbCrLf
                sDaten = sDaten & "Geb.: " & objNeuPat.getGeburtsdatum & " " & objNeuPat.getGeschlecht
                Dim sEmail As String = objNeuPat.Email
                MyPatient = objNeuPat
                txt_User_PatID.Text = sPatID
                txt_User_PatDaten.Text = sDaten
                txt_User_Email.Text = sEmail
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' This uses whatever MyPatient was last loaded by PatientAusAISLaden. It sets Online and takes
    ''' the e-mail from the text box before saving.
    ''' </summary>
    Private Sub btn_User_Autorisieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_User_Autorisieren.Click
        MyPatient.Online = True
        MyPatient.Email = txt_User_Email.Text
        If DBPat_Save(MyPatient) Then
            MessageBox.Show("Der Patient wurde erfolgreich für WebTermine autorisiert.")
        Else
            MessageBox.Show("Ein Fehler während der Autorisierung ist aufgetreten. Bitte versuchen Sie es zu einem späteren Zeitpunkt erneut.")
        End If
    End Sub

    ''' <summary>
    ''' Both the label and the picture box open the price list as a modal dialog.
    ''' </summary>
    Private Sub lbl_Pat_ID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Pat_ID.Click, PicBox_Preisliste.Click

        Dim frm As New Form_WebTermin_Preisliste
        frm.ShowDialog()

    End Sub

End Class
