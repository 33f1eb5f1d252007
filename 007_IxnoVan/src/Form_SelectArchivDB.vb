''' <summary>
''' Dialog for choosing an archive: on first load it fills the list from the database and loads all
''' resources into AlleRessourcen. Open stores the selected item's Tag in Archiv and closes with OK,
''' and the caller reads both fields.
''' </summary>
Public Class Form_SelectArchivDB

    Public Archiv As String
    Public AlleRessourcen As ClassRessourceCollection

    Private Sub Form_SelectArchivDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fills the list only while it is empty, so reloading does not add duplicate items.
        If Me.lv_Archive.Items.Count <= 0 Then
            For Each ItemListView As ListViewItem In ModuleDatenbank.DBArchiv_GetArchivListe()
                Me.lv_Archive.Items.Add(ItemListView)
            Next

            AlleRessourcen = DBGetAlleRessourcen()
        End If
    End Sub

    Private Sub btn_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Open.Click
        If Me.lv_Archive.SelectedItems.Count > 0 Then
            Archiv = Me.lv_Archive.SelectedItems(0).Tag


            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Es muss ein Archiv ausgewählt werden.")


        End If

    End Sub


End Class
