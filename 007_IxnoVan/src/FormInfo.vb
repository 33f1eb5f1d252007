''' <summary>
''' Fills an info dialog's captions with localized text when it loads. In demo mode it hides the
''' license fields and shrinks the form; otherwise it shows the install type read from an ini file
''' and the licensee's details. OK closes the dialog with an OK result.
''' </summary>
Public Class FormInfo
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        ' Setting DialogResult before Close lets a caller of ShowDialog receive OK.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub FormInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetContext()
    End Sub
    Private Sub SetContext()
        Me.Text = i18n("Info about %0", New String() {i18n("Calender")})
        btn_ok.Text = i18n("OK")
        cbx_ende.Text = i18n("Shutdown without question?")

        If DEMO Then
            lbl_versionsart.Text = i18n("Demo Version")
            lbl_version.Visible = False
            txt_license.Visible = False
            ' Shrinks the form by the two hidden controls' heights, e.g. 300 - (80 + 20) = 200.
            Me.Height = Me.Height - (txt_license.Height + lbl_version.Height)
        Else
            lbl_versionsart.Text = i18n(getSetting(getAppPath() & "Kalender.ini", "Datenbank", "InstallType"))
            ' The placeholder gets an empty string because txt_license lists the licensee below.
            lbl_version.Text = i18n("Licensed for: %0", New String() {""})
            txt_license.Text = meineLizenz.getCompany & vbCrLf
            txt_license.Text &= meineLizenz.getName & vbCrLf
            txt_license.Text &= meineLizenz.getStreet & vbCrLf
            txt_license.Text &= meineLizenz.getCity & vbCrLf
            txt_license.Text &= meineLizenz.getKvNumber
        End If
        lbl_versionsnr.Text = i18n("Version: %0", New String() {System.Windows.Forms.Application.ProductVersion})
    End Sub
End Class
