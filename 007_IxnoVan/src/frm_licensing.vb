''' <summary>
''' A licensing dialog that shows the machine's hash ID, reads the install type from Kalender.ini
''' and tries to load an existing license file on startup. If that license is valid, the customer
''' fields are filled from it and then locked. On a server install, the client-management button is
''' also shown. Register builds a license from the entered fields, saves it to the same file and
''' shows the result in colour.
''' </summary>
Public Class frm_licensing
    Inherits System.Windows.Forms.Form

    Private Const CUSTOMER As Integer = 1
    Private Const SERVICE As Integer = 2
    Private Const MODE As Integer = CUSTOMER
    Private Const PRODUCT As String = "Beispielfirma GmbH Kalender"

    ''' <summary>
    ''' Shared by Load and Register. On startup it is replaced with a fresh loader when the loaded
    ''' license is invalid.
    ''' </summary>
    Private reg_info As New LicenseLoader()

#Region " Init "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the context language
        Me.setContext()

        Me.lbl_text.Text = i18n("To register the product, please insert all informations and call this number:") + vbCrLf + vbCrLf + "+49 [0] 30 000 00 00 - 0"
        Me.txtIdHash.Text = reg_info.getLicence().getHashId()

        ' Only the exact value "Server" enables the client-count controls and the
        ' client-management button.
        Dim install_type As String = ModuleINI.getSetting(getAppPath() + "Kalender.ini", "Datenbank", "InstallType")

        ' On non-server installs the count is hidden and forced to 0, so Register always passes 0
        ' clients there.
        If install_type <> "Server" Then
            Me.lbl_anzahl.Visible = False
            Me.numberClientsMax.Visible = False
            Me.numberClientsMax.Value = 0
        End If

        ' The button starts hidden and the form shrinks by its height. The height is added back
        ' only when the button is shown for a valid server license.
        Me.btn_clients.Visible = False
        Me.Height -= Me.btn_clients.Height

        ' Any exception from loading or reading the license is swallowed, which leaves the form
        ' empty and editable.
        Try
            Me.reg_info.load("license.key")

            If Me.reg_info.getLicence().isValid() Then
                Me.txtCompany.Text = Me.reg_info.getLicence.getCompany()
                Me.txtName.Text = Me.reg_info.getLicence.getName()
                Me.txtStreet.Text = Me.reg_info.getLicence.getStreet()

                ' City is stored as ZIP, a space, then the city, as Register builds it. For
                ' example, "12345 Town" gives ZIP "12345" from characters 0–4 and city "Town" from
                ' index 6. Shorter values leave both fields blank.
                If Me.reg_info.getLicence.getCity().Length >= 6 Then
                    Me.txtZip.Text = Me.reg_info.getLicence.getCity().Substring(0, 5)
                    Me.txtCity.Text = Me.reg_info.getLicence.getCity().Substring(6)
                End If

                Me.txtKvNumber.Text = Me.reg_info.getLicence.getKvNumber()
                Me.numberClientsMax.Value = Me.reg_info.getLicence().getClientsMax()

                ' Locks the registration inputs so a valid license cannot be edited here.
                Me.GroupBox1.Enabled = False
                Me.GroupBox2.Enabled = False
                Me.numberClientsMax.Enabled = False

                If install_type = "Server" Then
                    Me.btn_clients.Visible = True
                    Me.Height += Me.btn_clients.Height
                End If
            Else
                Me.reg_info = New LicenseLoader()
            End If
        Catch
        End Try
    End Sub

#End Region

#Region " Button Events "

    Private Sub btn_register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_register.Click
        Me.lbl_meldung.ForeColor = SystemColors.ControlText
        Cursor = Cursors.WaitCursor
        ' ZIP and city are joined with one space, which is the format Load splits apart.
        Me.reg_info.createLicense(Me.reg_info.getLicence.getHashId(), _
                                  Me.txtAccess.Text, _
                                  Me.comboProduct.Text, _
                                  Me.txtCompany.Text, _
                                  Me.txtName.Text, _
                                  Me.txtStreet.Text, _
                                  Me.txtZip.Text + " " + Me.txtCity.Text, _
                                  Me.txtKvNumber.Text, _
                                  Me.numberClientsMax.Value)
        ' The file is written before validity is checked, so a failed registration is saved too.
        Me.reg_info.save("license.key")

        If Me.reg_info.getLicence.isValid() Then
            Me.lbl_meldung.ForeColor = Color.Green
            Me.lbl_meldung.Text = i18n("Licensing successful!")
        Else
            Me.lbl_meldung.ForeColor = Color.Red
            Me.lbl_meldung.Text = i18n("Licensing failed!")
        End If

        Cursor = Cursors.Default
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_clients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clients.Click
        Dim clientsFrm As New frm_clients

        ' Shown modally with this form as owner.
        clientsFrm.ShowDialog(Me)
    End Sub

#End Region

#Region " Combo Events "

    Private Sub comboProduct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboProduct.SelectedIndexChanged
    End Sub

#End Region

#Region " Context Methods "

    ''' <summary>
    ''' Runs first in Load so every caption is translated before other texts are set.
    ''' </summary>
    Private Sub setContext()
        Me.Text = i18n("Product Licensing")
        Me.lbl_product.Text = i18n("Product")

        Me.GroupBox1.Text = i18n("Customer Information")
        Me.lbl_name.Text = i18n("Name:")
        Me.lbl_firma.Text = i18n("Company:")
        Me.lbl_ort.Text = i18n("ZIP/City:")
        Me.lbl_strasse.Text = i18n("Street:")
        Me.lbl_kvnr.Text = i18n("KV-Number:")
        Me.lbl_anzahl.Text = i18n("Number of Clients:")
        Me.btn_clients.Text = i18n("Manage Clients")

        Me.GroupBox2.Text = i18n("Registration")
        Me.lbl_produktid.Text = i18n("Product ID")
        Me.lbl_key.Text = i18n("Access Key")
        Me.btn_register.Text = i18n("Register")

        Me.btn_cancel.Text = i18n("Close")
    End Sub

#End Region

End Class
