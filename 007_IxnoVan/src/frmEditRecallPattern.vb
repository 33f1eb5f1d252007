''' <summary>
''' Lists every stored recall pattern in ListView1 and lets the user create, edit or delete one.
''' RefreshListView rebuilds the list from ModuleDatenbank on load and after each button action, and
''' stores each pattern struct in its item's Tag. The edit and delete handlers read the pattern back
''' from the first selected item's Tag and pass its id on. Editing and creating both open a modal
''' frmRecallPattern, so the list is refreshed only after that dialog closes.
''' </summary>
Public Class frmEditRecallPattern

    Private Sub frmEditRecallPattern_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call RefreshListView()
    End Sub
    Private Sub RefreshListView()
        Me.ListView1.Items.Clear()
        Dim recallPattern() As strucRecallPattern
        recallPattern = ModuleDatenbank.DBRecall_GetRecallPattern(-1)

        ' A Nothing result shows no patterns, because the list was already cleared above.
        If Not recallPattern Is Nothing Then
            Dim lvi As ListViewItem
            Dim pattern As strucRecallPattern
            Dim item As strucRecallPatternItem

            For Each pattern In recallPattern
                lvi = New ListViewItem
                ' The row text is the name followed by each item's values, for example "A (X[6M]
                ' )" for pattern A with one item X, Wert 6 and TWMJQ M.
                lvi.Text = pattern.Bez & " ("
                For Each item In pattern.Items
                    With lvi
                        .Text = .Text & item.Bez & "[" & item.Wert & item.TWMJQ & "] "
                    End With
                Next
                With lvi
                    .Text = .Text & ")"
                    .Tag = pattern
                End With
                Me.ListView1.Items.Add(lvi)
            Next
        End If

    End Sub
    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim pattern As New strucRecallPattern
        Try
            ' With nothing selected, SelectedItems(0) throws and control goes to the Catch, but
            ' the list is still refreshed afterwards.
            pattern = Me.ListView1.SelectedItems(0).Tag
            Dim edit As New frmRecallPattern
            edit.isNew = False
            edit.RecallPatternID = pattern.id
            edit.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Es muss mindestens ein Eintrag angeklickt sein!")
        End Try
        Call RefreshListView()

    End Sub

    Private Sub btn_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_new.Click
        Dim create As New frmRecallPattern
        create.isNew = True

        create.ShowDialog()
        Call RefreshListView()

    End Sub

    Private Sub btn_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del.Click
        ' Button2 makes No the default, so pressing Enter does not delete.
        If MessageBox.Show("Wollen Sie den Eintrag wirklich löschen?", "Eintrag löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Dim patternForDeletion As New strucRecallPattern
            Try
                patternForDeletion = Me.ListView1.SelectedItems(0).Tag

                ModuleDatenbank.DBRecall_DeleteRecallPattern(patternForDeletion.id)
            Catch ex As Exception
                MessageBox.Show("Fehler beim löschen...")
            End Try

            Call RefreshListView()

        End If
    End Sub

End Class
