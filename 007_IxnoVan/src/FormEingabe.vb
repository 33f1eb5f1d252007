''' <summary>
''' Settings dialog for entering dates. On load it copies three shared flags into check boxes and
''' reads the input-list path from Kalender.ini, then translates the captions through i18n. On OK
''' each flag is written back to its shared variable and persisted under the "Allgemein" section
''' before the dialog closes with DialogResult.OK. Cancel closes without saving anything.
''' </summary>
Public Class FormEingabe
    Private MyStyle As Class_FormStyle
    Private Sub btn_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btn_liste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_liste.Click
        ' The list dialog is modal to this form and is disposed in Finally, so it is released even
        ' if ShowDialog throws.
        Dim frm As FormListen
        frm = New FormListen()
        Try
        Select Case frm.ShowDialog(Me)
            Case Windows.Forms.DialogResult.OK

        End Select
        Finally
            frm.Dispose()
        End Try
    End Sub
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        mitCoreMeldung = cbx_coremsg.Checked
        ' CStr of a Boolean stores the text "True" or "False" in the ini file.
        setSetting(getAppPath() & "Kalender.ini", "Allgemein", "KernzeitMeldungAn", CStr(mitCoreMeldung))
        mitKonfliktMeldung = cbx_conflictMsg.Checked
        setSetting(getAppPath() & "Kalender.ini", "Allgemein", "KonfliktMeldungAn", CStr(mitKonfliktMeldung))
        lokaleEingabeliste = cbx_localList.Checked
        setSetting(getAppPath() & "Kalender.ini", "Allgemein", "LokaleEingabeliste", CStr(lokaleEingabeliste))
        ' The path is saved only for a non-local list. For a local list, the previously stored
        ' path stays in the file unchanged.
        If Not lokaleEingabeliste Then
            setSetting(getAppPath() & "Kalender.ini", "Allgemein", "PfadEingabeliste", txt_listPath.Text)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub FormEingabe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "Termineingabe")
        cbx_coremsg.Checked = mitCoreMeldung
        ' If this changes the box's state, CheckedChanged fires and sets whether the path controls
        ' are enabled.
        cbx_localList.Checked = lokaleEingabeliste
        cbx_conflictMsg.Checked = mitKonfliktMeldung
        ' The path comes straight from the ini file rather than from a shared variable, unlike the
        ' flags above.
        txt_listPath.Text = getSetting(getAppPath() & "Kalender.ini", "Allgemein", "PfadEingabeliste")
        setContext()
    End Sub
    Private Sub setContext()
        Me.Text = i18n("Input Date")
        btn_abbrechen.Text = i18n("Cancel")
        btn_ok.Text = i18n("OK")
        gbox_inputlist.Text = i18n("Inputlist")
        cbx_localList.Text = i18n("Local Inputlist")
        btn_liste.Text = i18n("Change Inputlist")
        cbx_coremsg.Text = i18n("Message when date outside coretime?")
        cbx_conflictMsg.Text = i18n("Message when new date conflicts?")
    End Sub
    Private Sub cbx_listOnServer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_localList.CheckedChanged
        ' A local list needs no folder, so the path text box and browse button are disabled.
        If cbx_localList.Checked Then
            btn_listPath.Enabled = False
            txt_listPath.Enabled = False
        Else
            btn_listPath.Enabled = True
            txt_listPath.Enabled = True
        End If
    End Sub

    Private Sub btn_listPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_listPath.Click
        ' The browser opens at the current path. Cancelling leaves the text unchanged.
        FolderBrowserDialog1.SelectedPath = txt_listPath.Text
        If Not FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        txt_listPath.Text = FolderBrowserDialog1.SelectedPath
    End Sub
End Class
