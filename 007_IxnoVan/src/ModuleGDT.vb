''' <summary>
''' Allgemeine Funktionen für den Datenaustausch zwischen Arztpraxissoftware und Kalender
''' </summary>
Friend Module ModuleGDT

    ''' <summary>
    ''' GDT_lesen creates this record, and GDT_schreiben sets its values on that same instance, so a
    ''' read must happen before any write.
    ''' </summary>
    Private GDT_Datensatz As SELREZO
    ''' <summary>
    ''' Lesen eines GDT Satzes
    ''' </summary>
    Public Function GDT_lesen(ByVal dateiname As String) As ClassPPPatient
        Dim tmpPatient As ClassPPPatient
        Dim tmpWert As String
        Dim tmpZahl As String
        Dim tmpText As String
        Dim i As Integer

        tmpPatient = New ClassPPPatient
        GDT_Datensatz = New SELREZO()
        ' If reading fails, the message is shown and an empty patient is returned.
        Try
            GDT_Datensatz.read(dateiname)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return tmpPatient
        End Try

        tmpPatient.setNachname(GDT_Datensatz.getValue(3101))
        tmpPatient.setVorname(GDT_Datensatz.getValue(3102))
        tmpWert = GDT_Datensatz.getValue(3103)

        If Len(tmpWert) > 0 Then
            ' The birth date arrives as ddMMyyyy. "15031980" becomes "15.03.1980" before the
            ' culture-dependent date conversion.
            tmpWert = Left(tmpWert, 2) & "." & Mid(tmpWert, 3, 2) & "." & Right(tmpWert, 4)
            tmpPatient.setGeburtsdatum(CType(tmpWert, DateTime))
        End If
        tmpPatient.setPatientennummer(GDT_Datensatz.getValue(3000))

        ' The numeric field value is converted to the Geschlecht enumeration.
        tmpPatient.setGeschlecht(CType(GDT_Datensatz.getValue(3110), ClassPPPatient.Geschlecht))

        tmpWert = GDT_Datensatz.getValue(3106).Trim()
        If tmpWert.Length > 0 Then
            tmpZahl = ""

            'PLZ ermitteln
            For i = 0 To tmpWert.Length - 1
                If Char.IsNumber(tmpWert, i) = False Then Exit For
                tmpZahl = tmpZahl & tmpWert.Chars(i)
            Next
            tmpPatient.setPlz(tmpZahl)
            tmpPatient.setOrt(tmpWert.Substring(i).Trim())
        End If

        tmpWert = GDT_Datensatz.getValue(3107).Trim()
        If tmpWert.Length > 0 Then
            tmpText = ""

            'Straße ermitteln
            For i = 0 To tmpWert.Length - 1
                If Char.IsDigit(tmpWert, i) Then Exit For
                tmpText = tmpText & tmpWert.Chars(i)
            Next
            tmpPatient.setStrasse(tmpText.Trim())
            tmpPatient.setHausnummer(tmpWert.Substring(i).Trim())
        End If

        Return tmpPatient
    End Function

    ''' <summary>
    ''' Schreiben eines GDT Satzes
    ''' </summary>
    Public Sub GDT_schreiben(ByVal dateiname As String, ByVal myPat As ClassPPPatient, ByVal behandlungsdatum As Date, ByVal behandlungstext As String, ByVal behandlungsID As String)
        GDT_Datensatz.setValue(8000, CStr(6310))
        GDT_Datensatz.setValue(8315, "TurboMed")
        GDT_Datensatz.setValue(8316, "Kalender")
        ' IXXconceptGDT selects which set of fields carries the treatment. The other branch writes
        ' the date as ddMMyyyy together with the text and the ID.
        If IXXconceptGDT Then
            GDT_Datensatz.setValue(8402, "TE")
            GDT_Datensatz.setValue(6330, "TEB")
            GDT_Datensatz.setValue(6331, behandlungstext)
        Else
            GDT_Datensatz.setValue(6200, Format(behandlungsdatum, "ddMMyyyy"))
            GDT_Datensatz.setValue(6228, behandlungstext)
            GDT_Datensatz.setValue(8410, behandlungsID)
        End If
        GDT_Datensatz.writeSatz(dateiname, False)
    End Sub
End Module
