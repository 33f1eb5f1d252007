''' <summary>
''' Edits one user's rights in two checked lists, allowed and denied. Both lists hold the same right
''' names from DBUser_GetAlleRechte, and each name carries its numeric ID in square brackets. On
''' load, items whose bracketed ID matches one of the user's stored allowed or denied IDs are
''' checked. Checking an item in one list unchecks the same position in the other. Saving passes the
''' checked IDs of each list to the two update routines. The Save button's enabled state also serves
''' as the unsaved-changes flag that Close checks. User__ID must be set before the form loads.
''' </summary>
Public Class FormUserRechte
    ''' <summary>
    ''' ID of the user being edited, set by the caller before the form is shown; it is used both for
    ''' loading and for saving.
    ''' </summary>
    Public User__ID As Integer

    Private Sub FormUserRechte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetContext()
        ' Gesammte Rechte holen und in beide Listboxen füllen
        Dim strName As String
        ' Both lists get the same items in the same order, so an index in one list refers to the
        ' same right in the other, which the ItemCheck handlers rely on.
        For Each strName In DBUser_GetAlleRechte
            clbZugewiesen.Items.Add(strName, False)
            clbVerweigert.Items.Add(strName, False)
        Next
        Dim Zaehler As Integer, i As Integer
        For Each Zaehler In DBUser_GetUserErlaubteRechte(User__ID)
            For i = 0 To clbZugewiesen.Items.Count - 1
                ' The ID is the text between the first "[" and the last "]": for "Edit [12]",
                ' IndexOf("[") is 5 and LastIndexOf("]") is 8, so Substring(6, 2) gives "12".
                If Zaehler = CInt(clbZugewiesen.Items(i).substring(clbZugewiesen.Items(i).indexof("[") + 1, clbZugewiesen.Items(i).LastIndexOf("]") - clbZugewiesen.Items(i).IndexOf("[") - 1)) Then clbZugewiesen.SetItemChecked(i, True)
            Next
        Next

        For Each Zaehler In DBUser_GetUserVerweigerteRechte(User__ID)
            For i = 0 To clbVerweigert.Items.Count - 1
                If Zaehler = CInt(clbVerweigert.Items(i).substring(clbVerweigert.Items(i).indexof("[") + 1, clbVerweigert.Items(i).LastIndexOf("]") - clbVerweigert.Items(i).IndexOf("[") - 1)) Then clbVerweigert.SetItemChecked(i, True)
            Next
        Next
        ' SetItemChecked during loading fires ItemCheck, which enables Save, so it is disabled
        ' again here so that a freshly loaded form counts as unchanged.
        Me.btnSpeichern.Enabled = False
    End Sub
    Private Sub SetContext()
        Me.Text = i18n("User rights")
        Me.GroupBox1.Text = i18n("Allocated rights")
        Me.GroupBox2.Text = i18n("Denied rights")
        Me.btnSpeichern.Text = i18n("Save")
        Me.btnSchliessen.Text = i18n("Close")
    End Sub
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        ' Speichern zuweisen und verweigern
        Dim colVerweigert As New Collection
        Dim colErlaubt As New Collection
        Dim i As Integer
        For i = 0 To clbVerweigert.Items.Count - 1
            If clbVerweigert.GetItemChecked(i) Then
                colVerweigert.Add(getIDfromText(clbVerweigert.Items(i)))
            End If
        Next
        For i = 0 To clbZugewiesen.Items.Count - 1
            If clbZugewiesen.GetItemChecked(i) Then
                colErlaubt.Add(getIDfromText(clbVerweigert.Items(i)))
            End If
        Next
        DBUser_UserVerweigerteRechte_Update(colVerweigert, User__ID)
        DBUser_UserErlaubteRechte_Update(colErlaubt, User__ID)
        ' Turned off after saving so that closing no longer asks for confirmation.
        Me.btnSpeichern.Enabled = False
    End Sub
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        ' Fenster schliessen. aber erst nachfragen wenns gefährlich wird ;-)
        If Me.btnSpeichern.Enabled Then
            ' OK closes the form and discards the changes, while Cancel leaves the form open for
            ' saving.
            If MessageBox.Show(i18n("Changes are not taken over"), "", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.OK Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Function getIDfromText(ByVal Text As String) As Integer
        ' The Substring result is a String that is implicitly converted to Integer on return, so a
        ' non-numeric text between the brackets throws on conversion.
        Return Text.Substring(Text.IndexOf("[") + 1, Text.LastIndexOf("]") - Text.IndexOf("[") - 1)
    End Function

    Private Sub clbZugewiesen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbZugewiesen.SelectedIndexChanged
        ' Any change of selection marks the form as changed, even if no check state was toggled.
        Me.btnSpeichern.Enabled = True
        Dim i As Integer, j As Integer
        For i = 0 To clbZugewiesen.Items.Count - 1
            If clbZugewiesen.GetItemChecked(i) Then
                For j = 0 To clbVerweigert.Items.Count - 1
                    If getIDfromText(clbZugewiesen.Items(j)) = getIDfromText(clbVerweigert.Items(i)) Then
                        If clbVerweigert.GetItemChecked(i) Then
                            clbVerweigert.SetItemChecked(i, False)
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub clbVerweigert_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbVerweigert.SelectedIndexChanged
        Me.btnSpeichern.Enabled = True
        Dim i As Integer, j As Integer
        For i = 0 To clbVerweigert.Items.Count - 1
            If clbVerweigert.GetItemChecked(i) Then
                For j = 0 To clbZugewiesen.Items.Count - 1
                    If getIDfromText(clbZugewiesen.Items(j)) = getIDfromText(clbVerweigert.Items(i)) Then
                        If clbZugewiesen.GetItemChecked(i) Then
                            clbZugewiesen.SetItemChecked(i, False)
                        End If
                    End If
                Next
            End If
        Next

    End Sub

    Private Sub clbZugewiesen_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbZugewiesen.ItemCheck
        Me.btnSpeichern.Enabled = True
        ' ItemCheck fires before the state changes, so NewValue is the incoming state. Unchecking
        ' the other list's item fires that list's handler with Unchecked, which stops there.
        If e.NewValue = System.Windows.Forms.CheckState.Checked Then clbVerweigert.SetItemChecked(e.Index, False)
    End Sub

    Private Sub clbVerweigert_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbVerweigert.ItemCheck
        Me.btnSpeichern.Enabled = True
        ' This mirrors the allowed-list handler, so a right cannot stay checked in both lists.
        If e.NewValue = System.Windows.Forms.CheckState.Checked Then clbZugewiesen.SetItemChecked(e.Index, False)
    End Sub

    Private Sub clbVerweigert_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbVerweigert.SelectedValueChanged

    End Sub
End Class
