' Reads patient data from an external application and writes notes back to it, both through a
' late-bound COM object created from a ProgID. getTMPatient copies the current patient into a
' ClassPPPatient, addNewTextKarteikartenzeile appends a text entry to that patient's Karteikarte,
' and LaeuftTurboMed reports whether a process with a given name is running. Each method creates
' its own COM object, so they share no state and need no call order.
Imports DalraRo

Module ModuleTMAnbindung
    Function getTMPatient() As ClassPPPatient
        Dim myKAPatient As New ClassPPPatient

        Dim tmobjekt = CreateObject("TMFTools.TMTxtDaten")
        Dim myTMPatient As DalraRo.Patient

        ' Tries Patienten_holen first and falls back to AktuellerPatient_holen; if both throw,
        ' callers get an empty ClassPPPatient rather than Nothing.
        Try
            myTMPatient = tmobjekt.Patienten_holen
        Catch innerex1 As Exception
            Try
                myTMPatient = tmobjekt.AktuellerPatient_holen
            Catch innerex2 As Exception
                Return myKAPatient
            End Try
        End Try

        If Not myTMPatient Is Nothing Then

            With myTMPatient
                myKAPatient.setPatientennummer(.Nummer)

                myKAPatient.setTitel(.Namensdaten.titel)
                myKAPatient.setVorname(.Namensdaten.Vorname)
                myKAPatient.setNamenszusatz(.Namensdaten.Namenszusatz)
                myKAPatient.setNachname(.Namensdaten.Nachname)

                ' Only lowercase "m" and "w" are mapped; "M", an empty value or any other code
                ' becomes unbekannt.
                Select Case .Geburtsdaten.Geschlecht
                    Case "m"
                        myKAPatient.setGeschlecht(ClassPPPatient.Geschlecht.maennlich)
                    Case "w"
                        myKAPatient.setGeschlecht(ClassPPPatient.Geschlecht.weiblich)
                    Case Else
                        myKAPatient.setGeschlecht(ClassPPPatient.Geschlecht.unbekannt)
                End Select

                myKAPatient.setGeburtsdatum(.Geburtsdaten.Datum)

                myKAPatient.setStrasse(.Adressdaten.ErsterWohnsitz.Strasse)
                myKAPatient.setHausnummer(.Adressdaten.ErsterWohnsitz.Hausnummer)
                myKAPatient.setPlz(.Adressdaten.ErsterWohnsitz.Postleitzahl)
                myKAPatient.setOrt(.Adressdaten.ErsterWohnsitz.Ort)
            End With
        End If

        Return myKAPatient
    End Function

    Sub addNewTextKarteikartenzeile(ByVal neueID As String, ByVal neuerText As String)
        Dim tmobjekt = CreateObject("TMFTools.TMTxtDaten")
        Dim myTMPatient As DalraRo.Patient
        Try
            ' Reads aktuellerPatient first and falls back to AktuellerPatient_holen; if both fail,
            ' the text is dropped without any error reaching the caller.
            myTMPatient = tmobjekt.aktuellerPatient
        Catch innerex1 As Exception
            Try
                myTMPatient = tmobjekt.AktuellerPatient_holen
            Catch innerex2 As Exception
                Return
            End Try
        End Try

        If Not myTMPatient Is Nothing Then
            Dim myKarteikarte As DalraRo.Karteikarte = myTMPatient.Karteikarte
            myKarteikarte.NeuerTextEintrag(neueID, neuerText)
        End If

    End Sub

    Function LaeuftTurboMed() As Boolean
        Dim inst() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName("turbomed")

        ' Returns True on the first process found, so one matching process is enough.
        For Each a As System.Diagnostics.Process In inst
            Return True
        Next
        Return False
    End Function

End Module
