''' <summary>
''' Fills ListView1 when the form loads, clearing any old rows and then adding one row per patient
''' from DBPat_LoadAllPatient, each a single space-joined string of surname, first name, birth date,
''' street, postal code, town and patient number.
''' </summary>
Public Class Form_PatientenVerwaltung

    Private Sub Form_PatientenVerwaltung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myPatientAry As ClassPPPatient()
        myPatientAry = DBPat_LoadAllPatient()
        ListView1.Items.Clear()
        For Each myPatient As ClassPPPatient In myPatientAry
            ListView1.Items.Add(myPatient.getNachname & " " & myPatient.getVorname & " " & myPatient.getGeburtsdatum & " " & myPatient.getStrasse & " " & myPatient.getPlz & " " & myPatient.getOrt & " " & myPatient.getPatientennummer)
        Next
    End Sub
End Class
