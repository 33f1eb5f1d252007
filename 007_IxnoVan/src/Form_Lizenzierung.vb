' Provides the license dialog, which keeps its values in database settings read and written
' through DBSettings_Get and DBSettings_Set. The check and enter buttons both rebuild the shared
' lic object from the stored encrypted license and the server name, then run CheckIt. They then
' write the license string back encrypted, copy its demo state into DEMO and call SetFormContext
' to redisplay it. Backup and restore copy the license and server settings to and from backup
' keys, and restore ends the application so the restored values take effect.
Imports SolvaNex

Public Class Form_Lizenzierung
    Private MySettings As New Class_SettingsRegistry(Application.ProductName)
    Private MyStyle As Class_FormStyle
    Private Sub Form_Lizenzierung_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "Lizenz eintragen")
        SetFormContext()
    End Sub
    Private Sub txt_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Makes sure a license server setting exists before it is shown, then rebinds the property
    ''' grid to the current lic.
    ''' </summary>
    Private Sub SetFormContext()
        '------------------- Settings auslesen-------------------
        If DBSettings_Get("Lizenzserver", "") = "" Then
            ' An empty server setting is filled from gibDatasource(), or with "Localhost" if that
            ' is empty too, so the text box never starts blank.
            If gibDatasource() = "" Then
                DBSettings_Set("Lizenzserver", "Localhost", "")
            Else
                DBSettings_Set("Lizenzserver", gibDatasource(), "")
            End If
        End If
        ' Setting this text raises txt_LicenceServer_TextChanged, which writes the same value
        ' straight back to the setting.
        txt_LicenceServer.Text = DBSettings_Get("Lizenzserver", "")
        ' Clearing SelectedObject first makes the grid rebuild its rows even when lic is the same
        ' instance as before.
        pg_Licence.SelectedObject = Nothing
        pg_Licence.SelectedObject = lic
        Me.Refresh()
    End Sub
    Private Sub btn_SelectLicenceFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_SelectLicenceFolder.Click
        Dim O As New FolderBrowserDialog
        O.SelectedPath = txt_LicenceFolder.Text
        If O.ShowDialog = Windows.Forms.DialogResult.OK Then txt_LicenceFolder.Text = O.SelectedPath
    End Sub
    Private Sub btn_LizenzPruefen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_LizenzPruefen.Click
        ' The first argument is the list of demo restrictions shown to the user, and the fourth is
        ' the stored license decrypted back to plain text.
        lic = New Class_Licence("- Es kann nicht gedruckt werden" & vbCrLf & "- Maximal 300 Termine möglich", _
                                "", _
                                DBSettings_Get("Lizenzserver", ""), _
                                CryptedASC2String(DBSettings_Get("Lizenz", "")), _
                                True)
        lic.CheckIt(False, False)
        ' The string is stored again after the check, so any change CheckIt makes to StrLicence is
        ' saved.
        DBSettings_Set("Lizenz", String2CryptedASC(lic.StrLicence), "")
        DEMO = lic.isDemo
        SetFormContext()

    End Sub
    Private Sub btn_LizenzEintragen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_LizenzEintragen.Click
        lic = New Class_Licence("- Es kann nicht gedruckt werden" & vbCrLf & "- Maximal 300 Termine möglich", _
                                "", _
                                DBSettings_Get("Lizenzserver", ""), _
                                CryptedASC2String(DBSettings_Get("Lizenz", "")), _
                                True)
        ' Unlike the check button, SetLicence runs before CheckIt, so the license entered here is
        ' checked and then stored.
        lic.SetLicence()
        lic.CheckIt(False, False)
        DBSettings_Set("Lizenz", String2CryptedASC(lic.StrLicence), "")
        DEMO = lic.isDemo
        SetFormContext()

    End Sub
    Private Sub txt_LicenceFolder_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LicenceFolder.TextChanged
        ' Each keystroke saves the folder at once, so there is no separate save step.
        DBSettings_Set("LicenceFolder", txt_LicenceFolder.Text, "")
    End Sub
    Private Sub txt_LicenceServer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LicenceServer.TextChanged
        DBSettings_Set("Lizenzserver", txt_LicenceServer.Text, "")
    End Sub
    Private Sub btn_LizenzRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_LizenzRestore.Click
        If MessageBox.Show("Die Lizenz wird mit dieser Funktion  aus dem Backup wieder hergestellt. Sind Sie sicher das Sie diesen Schritt durchführen wollen?", "LizenzRestore", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' Copies the backup values over the live settings, then exits so the application
            ' starts again with them.
            DBSettings_Set("Lizenz", DBSettings_Get("LizenzBackup", ""), "")
            DBSettings_Set("LizenzServer", DBSettings_Get("LizenzserverBackup", ""), "")
            MessageBox.Show("IxnoVan muss neu gestartet werden.")
            Application.Exit()
        End If
    End Sub
    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Shows the license text built from the chosen folder, and also copies it to the
        ' clipboard, where a failure is ignored.
        Dim s As String = FormTools.LizenzAlsText(txt_LicenceFolder.Text)
        MessageBox.Show(s)
        Try
            Clipboard.SetText(s)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btn_WorkstationAdmin_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btn_WorkstationAdmin.LinkClicked
        Dim f As New Form_WorkstationAdmin
        f.ShowDialog()
    End Sub

    Private Sub btn_NewOptions_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btn_NewOptions.LinkClicked
        ' The option lookup is offered only for a non-demo license that allows updates. When new
        ' options are found, the application exits so they load on the next start.
        If Not lic.isDemo And lic.AllowUpdate Then
            Try
                If lic.CheckForNewOptions Then
                    MessageBox.Show("Es wurden neuen Optionen eingetragen. Bitte starten Sie IxnoVan neu um diese Optionen zu aktivieren.", "Lizenzinformation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Application.Exit()
                Else
                    MessageBox.Show("Es wurden keine neuen Optionen gefunden.", "Lizenzinformation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception

            End Try
        Else
            MessageBox.Show("Die aktuelle Lizenzeinstellung erlaubt es nicht diese Funktion auszuführen.")
        End If
    End Sub

    Private Sub btn_LizenzBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_LizenzBackup.Click
        ' Demo licenses are refused, so only a full license and its server can be copied to the
        ' backup keys.
        If Not lic.isDemo Then
            DBSettings_Set("LizenzBackup", DBSettings_Get("Lizenz", ""), "")
            DBSettings_Set("LizenzServerBackup", DBSettings_Get("Lizenzserver", ""), "")
            MessageBox.Show("Erfolgreich gesichert...")
        Else
            MessageBox.Show("Sorry, eine Demo-Lizenz kann nicht gesichert werden.")
        End If
    End Sub
End Class
