''' <summary>
''' Lets a user edit which rights a group is granted and which it is denied, using two checked lists
''' that hold the same right names. Load fills both lists from DBUser_GetAlleRechte, then checks
''' each entry whose bracketed number matches an ID returned for the group in Gruppen__ID. Save
''' collects the checked IDs of each list and writes them back through the two update calls. Any
''' selection change re-enables Save, and Close reads that as a flag for unsaved changes.
''' </summary>
Public Class FormGruppenRechte
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Group whose rights are shown and saved; Load and Save both read it, so set it before the
    ''' form is shown.
    ''' </summary>
    Public Gruppen__ID As Integer
    Private Sub FormGruppenRechte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetContext()
        ' Both lists get the same names in the same order, so index i refers to the same right in
        ' each list.
        For Each Recht As String In DBUser_GetAlleRechte()
            clbZugewiesen.Items.Add(Recht, False)
            clbVerweigert.Items.Add(Recht, False)
        Next
        ' Every item is tested against every returned ID, so a repeated ID just checks the same
        ' entry again.
        For Each Recht As Integer In DBUser_GetGruppeErlaubteRechte(Me.Gruppen__ID)
            For i As Integer = 0 To clbZugewiesen.Items.Count - 1
                ' The ID is the text between the first "[" and the last "]"; "Edit [12]" gives 12,
                ' and an item without brackets or a number makes this throw.
                If Recht = CInt(clbZugewiesen.Items(i).substring(clbZugewiesen.Items(i).indexof("[") + 1, clbZugewiesen.Items(i).LastIndexOf("]") - clbZugewiesen.Items(i).IndexOf("[") - 1)) Then
                    clbZugewiesen.SetItemChecked(i, True)
                End If
            Next
        Next
        For Each Recht As Integer In DBUser_GetGruppeVerweigerteRechte(Me.Gruppen__ID)
            For i As Integer = 0 To clbVerweigert.Items.Count - 1
                If Recht = CInt(clbVerweigert.Items(i).substring(clbVerweigert.Items(i).indexof("[") + 1, clbVerweigert.Items(i).LastIndexOf("]") - clbVerweigert.Items(i).IndexOf("[") - 1)) Then
                    clbVerweigert.SetItemChecked(i, True)
                End If
            Next
        Next
    End Sub
    Private Sub SetContext()
        Me.Text = i18n("Group rights")
        GroupBox1.Text = i18n("Allocated rights")
        GroupBox2.Text = i18n("Denied rights")
        btnSpeichern.Text = i18n("Save")
        btnSchliessen.Text = i18n("Close")
    End Sub
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Dim clbVerweigertIDlist As New Collection, clbZugewiesenIDlist As New Collection
        For i As Integer = 0 To clbVerweigert.Items.Count - 1
            If clbVerweigert.GetItemChecked(i) Then
                clbVerweigertIDlist.Add(getIDfromText(CStr(clbVerweigert.Items(i))))
            End If
        Next
        For i As Integer = 0 To clbZugewiesen.Items.Count - 1
            If clbZugewiesen.GetItemChecked(i) Then
                clbZugewiesenIDlist.Add(getIDfromText(CStr(clbVerweigert.Items(i))))
            End If
        Next
        ' Denied rights are written before granted rights, each as the full set of checked IDs for
        ' the group.
        DBUser_GruppeVerweigerteRechte_Update(clbVerweigertIDlist, Me.Gruppen__ID)
        DBUser_GruppeErlaubteRechte_Update(clbZugewiesenIDlist, Me.Gruppen__ID)
        ' Disabling Save marks the current state as saved, so Close then closes without asking.
        btnSpeichern.Enabled = False
    End Sub
    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        If btnSpeichern.Enabled Then
            ' OK discards the edits and closes, while Cancel leaves the form open.
            If MessageBox.Show(i18n("Changes are not taken over"), "", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.OK Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Worked example: for "Read [3]", "[" is at 5 and "]" at 7, so Substring(6, 1) gives "3",
    ''' which becomes 3.
    ''' </summary>
    Private Function getIDfromText(ByVal Text As String) As Integer
        Return CInt(Text.Substring(Text.IndexOf("[") + 1, Text.LastIndexOf("]") - Text.IndexOf("[") - 1))
    End Function

    Private Sub clbZugewiesen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbZugewiesen.SelectedIndexChanged
        ' Any selection change counts as an edit, even if no check state changed.
        btnSpeichern.Enabled = True
        For i As Integer = 0 To clbZugewiesen.Items.Count - 1
            If clbZugewiesen.GetItemChecked(i) Then
                For j As Integer = 0 To clbVerweigert.Items.Count - 1
                    If getIDfromText(CStr(clbZugewiesen.Items(j))) = getIDfromText(CStr(clbVerweigert.Items(i))) Then
                        If clbVerweigert.GetItemChecked(i) Then
                            clbVerweigert.SetItemChecked(i, False)
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub clbVerweigert_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbVerweigert.SelectedIndexChanged
        ' Any selection change counts as an edit here too, which re-enables Save.
        btnSpeichern.Enabled = True
        For i As Integer = 0 To clbVerweigert.Items.Count - 1
            If clbVerweigert.GetItemChecked(i) Then
                For j As Integer = 0 To clbZugewiesen.Items.Count - 1
                    If getIDfromText(CStr(clbZugewiesen.Items(j))) = getIDfromText(CStr(clbVerweigert.Items(i))) Then
                        If clbZugewiesen.GetItemChecked(i) Then
                            clbZugewiesen.SetItemChecked(i, False)
                        End If
                    End If
                Next
            End If
        Next
    End Sub
End Class
