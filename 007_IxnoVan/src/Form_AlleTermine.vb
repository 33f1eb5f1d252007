''' <summary>
''' On load, lists each entry of colAlleTermine_pub as its from–to dates, the name of the resource
''' fetched for its first primary resource ID, and its text.
''' </summary>
Public Class Form_AlleTermine

    Private Sub Form_AlleTermine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim r As ClassRessource
        Dim t As ClassTermin

        For Each t In colAlleTermine_pub
            r = DBGetRessourceZuID(t.itemPrimaryRessource(0))
            lv_AlleTermine.Items.Add(t.getDatumVon & " - " & t.getDatumBis & " " & r.getName & " - " & t.getText)
        Next
    End Sub
End Class
