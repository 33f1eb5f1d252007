Public Class FormKombiTerminSettings

  Private Sub FormKombiTerminSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    UpdateRessourcenListView()
  End Sub

  Private Sub UpdateRessourcenListView()
    ' Clearing first removes the designer's placeholder item and avoids duplicates on reload.
    ListView_Ressourcen.Items.Clear()
    Dim RessList As ClassRessourceCollection = DBGetAlleRessourcen()
    Dim Ress As ClassRessource
    Dim item As ListViewItem
    For Each Ress In RessList
      If MyUser.IstBerechtigtRess(Ress.getID) Then
        item = New ListViewItem
        With item
          .Font = New Font("Tahoma", 14, FontStyle.Regular, GraphicsUnit.Pixel)
          .BackColor = Color.FromArgb(Int(Ress.getFarbe))
          .Tag = Ress.getID
          .Text = Ress.getName
        End With
        ListView_Ressourcen.Items.Add(item)
      End If
    Next
    ' Stores the full list, including resources this user may not book, not only the listed ones.
    MyRessourceCollection = RessList
  End Sub
  
End Class
