' Registers a licence for the application named in the constructor. The form is prefilled from
' GlobalLicence and a computer ID, and the user completes address data and a licence code.
' LizenzEintragen stores the code with SetLicence, then reads it back with CheckLicence. On load a
' background thread checks whether the server is reachable and selects online or phone mode;
' text-change validation gates the submit button and the partner link. The constructor's folder
' and unique ID go to both the store and the check calls, and failures are counted across clicks
' until the form closes itself.
Imports System.Threading
Public Class frm_LicenceGenerator2008
    Public MACAddressToCheck As String = ""
    Dim sLicenceFolder As String = ""
    Dim sLicenceUID As String = ""
    Dim ApplicationLicenceName As String
    ''' <summary>
    ''' Counts failed store or verify attempts for this form instance; a fourth failure locks and
    ''' closes the form.
    ''' </summary>
    Dim LicenceAttempt As Integer = 0

    Sub New(ByVal ApplicationName As String, Optional ByVal LicenceFolder As String = "", Optional ByVal UniqueID As String = "")


        InitializeComponent()
        ApplicationLicenceName = ApplicationName
        sLicenceFolder = LicenceFolder
        sLicenceUID = UniqueID
    End Sub
    Private Sub frm_LicenceGenerator2008_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '==============================================================
        'Set controls
        '==============================================================
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        'Set the text to the name of the application
        cbx_Product.Text = ApplicationLicenceName
        cbx_Product.Enabled = False
        '==============================================================

        '============================================
        'Check if loaded with UID. If yes - set the uid without ":"
        '============================================
        If sLicenceUID <> "" Or isNewUniqueID Then
            ' Because Or is used rather than a UID test alone, a true isNewUniqueID shows
            ' sLicenceUID here even when it is empty.
            txt_ID.Text = sLicenceUID.Replace(":", "")
        Else
            '====================================================================
            'Generate an ID for the computer and insert into the licence-textbox
            '====================================================================
            txt_ID.Text = GenerateChecksum(GenerateUniqueComputerID())
        End If

        'Set the licence texts from the global licence
        txt_company.Text = GlobalLicence.company
        txt_city.Text = GlobalLicence.city
        txt_KVNR.Text = GlobalLicence.KVNR
        txt_Name.Text = GlobalLicence.name
        txt_Street.Text = GlobalLicence.street
        txt_ZIP.Text = GlobalLicence.zip
        txt_Email.Text = GlobalLicence.Email
        txt_Options.Text = GlobalLicence.options

        'check content of textboxes
        CheckInputControls()
        CheckOnlineServer()

    End Sub

    Private Sub CheckOnlineServer()

        ' IsBackground lets the process end even if the reachability check is still running when
        ' the form closes.
        worker = New Thread(AddressOf thr_CheckOnlineServer)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Dim worker As System.Threading.Thread
    Private Sub thr_CheckOnlineServer()

        ' The panel covers the whole form while the check runs and is hidden once a mode has been
        ' chosen.
        Me.panel_online.Location = New System.Drawing.Point(0, 0)
        Me.panel_online.Size = New System.Drawing.Size(Me.Width, Me.Height)

        If FormTools.IsServerReachable() Then
            Me.rbtn_online.Checked = True
        Else
            ' With no reachable server only phone mode stays selectable, because the online option
            ' is disabled.
            Me.rbtn_telefon.Checked = True
            Me.rbtn_online.Enabled = False
        End If
        Me.panel_online.Visible = False

    End Sub

    Private Sub CheckInputControls() Handles txt_Name.TextChanged, txt_ZIP.TextChanged, txt_city.TextChanged, txt_Email.TextChanged
        'Check for required Values
        Dim bEmailError As Boolean = False
        ' The address passes only with exactly one "@" that is not the first character: "a@b"
        ' gives 1 and 1 and passes, "@b" fails at index 0, "a@b@c" fails on 1 versus 3, and no "@"
        ' gives -1.
        If Me.txt_Email.Text.IndexOf("@") = Me.txt_Email.Text.LastIndexOf("@") And Me.txt_Email.Text.IndexOf("@") > 0 Then
            bEmailError = False
        Else
            bEmailError = True
        End If

        If Me.txt_city.Text <> "" And Me.txt_Name.Text <> "" And Me.txt_ZIP.Text <> "" And Me.txt_Email.Text <> "" And Not bEmailError Then
            Me.btn_eintragen.Enabled = True
            ' The partner link is enabled under the same conditions as the button, so the
            ' PerformClick in its handler reaches an enabled button.
            Me.ll_LizenzAlsPartner.Enabled = True
        Else
            Me.btn_eintragen.Enabled = False
            Me.ll_LizenzAlsPartner.Enabled = False
        End If
    End Sub

    Private Sub btn_eintragen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_eintragen.Click
        ' If neither mode is checked, the click does nothing.
        If Me.rbtn_telefon.Checked Then
            'Insert the licence as an offline licence
            LizenzEintragen(False)
        ElseIf Me.rbtn_online.Checked Then
            'Insert the licence as an online licence
            LizenzEintragen(True)
        End If

    End Sub

    Private Sub ll_LizenzAlsPartner_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_LizenzAlsPartner.LinkClicked

        ' Selecting online mode here makes the PerformClick below store the fetched code as an
        ' online licence.
        Me.rbtn_online.Checked = True
        Dim partnerLizenzService As New de.ixnovan.online.WebServiceApp
        Me.txt_code.Text = partnerLizenzService.Licence_GetCodeAsPartner(Me.txt_Username.Text, Me.txt_Password.Text, Me.ApplicationLicenceName, Me.txt_Options.Text, Me.txt_Name.Text, Me.txt_company.Text, Me.txt_Street.Text, Me.txt_ZIP.Text, Me.txt_city.Text, Me.txt_Email.Text)

        ' Disables the form and blocks the UI thread for 2 seconds before submitting.
        Me.Enabled = False
        Me.Refresh()
        System.Threading.Thread.Sleep(2000)

        Me.Enabled = True
        Me.btn_eintragen.PerformClick()

    End Sub
    Private Sub LizenzEintragen(ByVal online As Boolean)
        Dim sLicenceCode As String
        Dim oLicence As New Licence
        oLicence.application = Me.ApplicationLicenceName
        oLicence.options = Me.txt_Options.Text
        oLicence.name = Me.txt_Name.Text
        oLicence.company = Me.txt_company.Text
        oLicence.street = Me.txt_Street.Text
        oLicence.zip = Me.txt_ZIP.Text
        oLicence.city = Me.txt_city.Text
        oLicence.KVNR = Me.txt_KVNR.Text
        oLicence.LicenceCode = Me.txt_code.Text
        oLicence.Email = Me.txt_Email.Text
        sLicenceCode = Me.txt_code.Text

        Me.Refresh()

        'Check the licence
        If SetLicence(oLicence, sLicenceCode, online, sLicenceFolder, sLicenceUID, GlobalLicenceString) Then
            Dim oCheckedLicence As New Licence
            If CheckLicence(oCheckedLicence, sLicenceFolder, sLicenceUID) Then
                MessageBox.Show("Vielen Dank" & vbNewLine & "Die Lizenz wurde erfolgreich eingetragen.", "Lizenz", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show("Die Lizenz kann nicht verifiziert werden.", "Lizenz", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.LicenceAttempt += 1
            End If
        Else
            MessageBox.Show("Es ist ein Fehler beim Eintragen der Lizenz aufgetreten. Die Lizenz wurde nicht eingetragen", "Lizenz", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.LicenceAttempt += 1
        End If
        ' The check also runs after a success, but the counter only rises on failure. After the
        ' fourth failure the UI thread is blocked for 10 seconds.
        If Me.LicenceAttempt > 3 Then
            Me.Enabled = False
            Thread.Sleep(10000)
            ' Mono does not close a disabled form, so the window is enabled again just before it closes.
            Me.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub txt_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_code.TextChanged
        ' The match is case-sensitive; a code containing "Set" is masked with "*", and Chr(0)
        ' removes the mask again.
        If txt_code.Text.Contains("Set") Then
            txt_code.PasswordChar = "*"
        Else
            txt_code.PasswordChar = Chr(0)
        End If
    End Sub

    Private Sub PicBox_ShowLicence_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicBox_ShowLicence.Click
        Dim licenceText As String = FormTools.LizenzAlsText(System.Windows.Forms.Application.StartupPath)

        MessageBox.Show(licenceText)
        ' A clipboard failure is ignored, because the text has already been shown.
        Try
            Clipboard.SetText(licenceText)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Picbox_ShowLicencePG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Picbox_ShowLicencePG.Click
        If Me.pg_LicenceData.Visible Then
            Me.pg_LicenceData.Visible = False
        Else
            Me.pg_LicenceData.Location = Me.cbx_Product.Location
            ' The grid starts at the product box and stretches to 20 pixels from the form's right
            ' and bottom edges.
            Me.pg_LicenceData.Width = Me.Width - Me.pg_LicenceData.Location.X - 20
            Me.pg_LicenceData.Height = Me.Height - Me.pg_LicenceData.Location.Y - 20
            Me.pg_LicenceData.Visible = True
            ' Clearing the selection first makes the grid reload GlobalLicence even when it is the
            ' same object as before.
            Me.pg_LicenceData.SelectedObject = Nothing
            Me.pg_LicenceData.SelectedObject = GlobalLicence
        End If
    End Sub
End Class
