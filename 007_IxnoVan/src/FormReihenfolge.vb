' Lets the user reorder all resources in a list and saves that order. On load, every resource from
' getAlleRessourcen fills the list and the captions are localized. The up and down buttons swap
' the selected entry with its neighbour. OK writes each entry's list position to the database as
' its order value, and Cancel closes without saving.
Imports System.Windows.Forms

Public Class FormReihenfolge

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Dim x As Integer
        Dim r As ClassRessource
        ' Each resource's order becomes its zero-based list index, so the top item gets 0; every
        ' item is written, moved or not.
        For x = 0 To lst_daten.Items.Count - 1
            r = lst_daten.Items.Item(x)
            r.setReihenfolge(x)
            DBUpdateRessource(r)
        Next
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub FormReihenfolge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rc As ClassRessourceCollection = getAlleRessourcen()
        Dim x As Integer
        For x = 0 To rc.Count - 1
            lst_daten.Items.Add(rc.Item(x))
        Next
        setContext()
    End Sub

    Private Sub btn_hoch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_hoch.Click
        Dim i As Integer = lst_daten.SelectedIndex
        ' Index 0 cannot move up, and -1 means nothing is selected.
        If i > 0 Then
            Dim r As ClassRessource = lst_daten.Items.Item(i)
            lst_daten.Items.Item(i) = lst_daten.Items.Item(i - 1)
            lst_daten.Items.Item(i - 1) = r
            ' The selection follows the moved resource, so repeated clicks keep moving it.
            lst_daten.SelectedIndex = i - 1
        End If
    End Sub

    Private Sub btn_runter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_runter.Click
        Dim i As Integer = lst_daten.SelectedIndex
        ' With 3 items only indices 0 and 1 pass, since the last item cannot move down.
        If i > -1 And i < lst_daten.Items.Count - 1 Then
            Dim r As ClassRessource = lst_daten.Items.Item(i)
            lst_daten.Items.Item(i) = lst_daten.Items.Item(i + 1)
            lst_daten.Items.Item(i + 1) = r
            lst_daten.SelectedIndex = i + 1
        End If
    End Sub

    Private Sub setContext()
        Me.Text = i18n("Order")
        btn_abbrechen.Text = i18n("Cancel")
        btn_ok.Text = i18n("OK")
    End Sub

End Class
