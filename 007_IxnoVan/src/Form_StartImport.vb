''' <summary>
''' Auswahl der Datenimporte (Einstellungen, "Import DB"): Patientenstamm bzw. Recalls aus einer
''' Datei des Praxisprogramms in die Datenbank übernehmen.
''' </summary>
Public Class Form_StartImport

    Private Sub btn_ImportPatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportPatient.Click
        Using frm As New Form_ImportPatient
            frm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btn_ImportRecalls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportRecalls.Click
        Using frm As New Form_ImportRecalls
            frm.ShowDialog(Me)
        End Using
    End Sub

End Class
