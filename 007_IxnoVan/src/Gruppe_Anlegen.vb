''' <summary>
''' Creates a user group. An empty name is rejected with a message; otherwise
''' DBUser_UserGruppe_Insert is called, and the dialog closes only when it returns True, so a failed
''' insert leaves it open for another try.
''' </summary>
Public Class Gruppe_Anlegen

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub btnEintragen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEintragen.Click
        If txtGruppe.Text = "" Then
            MessageBox.Show(i18n("Please enter Groupname"))
        Else
            If DBUser_UserGruppe_Insert(txtGruppe.Text) Then
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Gruppe_Anlegen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = i18n("Add group")
        btnEintragen.Text = i18n("Save")
        btnAbbrechen.Text = i18n("Cancel")
    End Sub
End Class
