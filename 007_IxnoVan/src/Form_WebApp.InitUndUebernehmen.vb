' Loads this licence's online calendar record from the web service, shows its settings, message
' texts and resources on tab pages, and writes edits back to the service. Init runs from the
' constructor, before Load and Shown. It checks that the service is reachable, fetches the record
' by licence code and, when one exists (ID not -1), fills the tabs; otherwise only registration is
' offered. Shown closes the dialog while WebKal is still Nothing. Uebernehmen copies the controls
' back into the shared WebKal object, sends it, saves the selected resource and records which
' workstation does the automatic update.
Option Explicit On

Imports IxnoVan.Allgemein
Imports IxnoVan.ModuleTranslation
Imports IxnoVan.ModuleDatenbank
Imports IxnoVan.ModuleGlobal
Imports Qios.DevSuite.Components.Ribbon

#Disable Warning CC0023 ' Händler für Filter und Catch prüfen
#Enable Warning CC0023 ' Händler für Filter und Catch prüfen

Partial Public Class Form_WebApp
    Inherits QRibbonForm

    ''' <summary>
    ''' Settings key under which btn_Anmelden_Click stores the ID that the service returns for a
    ''' newly registered calendar.
    ''' </summary>
    Public WebAPP_WebKalID As String = "WebApp_WebKalID"

    Public OnlineID As String = ""

    ''' <summary>
    ''' Set to True only in Shown, after a calendar record was found; stays False when the dialog
    ''' closes right away.
    ''' </summary>
    Private FormLoadOK As Boolean = False

    ' The online calendar's password at the web service, which the calendar registers with and
    ' reads its record back with. The value is not in the sources; it stands here as a placeholder.
    Private Const WebPass As String = "<WEBPASS_PLACEHOLDER>"

    ' Online-Sync (Update-Sync)
    Public SyncRunning As Boolean = False
    Public Logs As New Collection

    ''' <summary>
    ''' Init runs here, inside the constructor, so the web service calls finish before Load and
    ''' Shown fire, and Shown can test WebKal.
    ''' </summary>
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Init()
    End Sub


    Private Sub Form_WebApp_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        ' Formatdefinition Laden
        MyStyle = New Class_FormStyle(Me, "WEBtermin Verwaltung")

        ' Load runs after Init, so this permission check overrides the Enabled = True that Init
        ' set for a registered calendar; without the right these tabs stay locked.
        Me.tp_WebKal.Enabled = MyUser.IstBerechtigt("WebTermin Administration")
        Me.tp_Texte.Enabled = Me.tp_WebKal.Enabled
        Me.tp_Kalender.Enabled = Me.tp_WebKal.Enabled
        cbx_AutoAktualisierung.Enabled = Me.tp_WebKal.Enabled
    End Sub
    Private Sub Form_WebApp_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Without the calendar record from the web service (not reachable, or an error in Init)
        ' there is nothing to edit or save, so the dialog closes again.
        If WebKal Is Nothing Then
            Me.Close()
            Exit Sub
        End If
        FormLoadOK = True
    End Sub

#Region "INIT"
    ''' <summary>
    ''' Fills the dialog from the web service: the reachability check, the record fetch, the tab
    ''' fill, then the workstation check that runs whether or not the service call succeeded.
    ''' </summary>
    Private Sub Init()
        Dim WB As New IxnoVan.de.ixnovan.online.WebServiceApp

        ' Init Tab: Web-Sync
        txt_ID.Text = lic.LicenceCode
        Try
            If Not WB.isAlive Then
                MessageBox.Show("Achtung der Web-Dienst konnte nicht erreicht werden. Bitte prüfen Sie Ihre Internetverbindung.")
                ' Leaves the Try block without assigning WebKal, so the workstation check below
                ' still runs and Shown closes the dialog if WebKal is Nothing.
                Exit Try
            End If

            WebKal = WB.WebKalGet(lic.LicenceCode, WebPass)

            ' An ID of -1 means the service holds no calendar for this licence code; only the
            ' register button is then enabled.
            If WebKal.ID <> -1 Then
                btn_Anmelden.Visible = False

                tp_WebKal.Enabled = True
                tp_Kalender.Enabled = True

                ' WebKal Tab füllen
                FillTPWebKal(WebKal)

                ' Kalender Tab füllen
                FillTPKalenderLists()

                ' Texte Tab füllen
                FillTPTexte(WebKal)

                ' Falls back to the calendar tab and switches to the appointments tab only when
                ' FillTPKalenderLists produced at least one resource.
                TabControl.ActiveTabPage = tp_Kalender
                If lv_Ressourcen.Items.Count > 0 Then
                    TabControl.ActiveTabPage = tp_Termine
                End If
            Else
                btn_Anmelden.Enabled = True
            End If
        Catch ex As Exception
            ' An exception raised before WebKal is assigned leaves it Nothing, so Shown closes the
            ' dialog after this message.
            MessageBox.Show(ex.Message)
        End Try


        ' The box is ticked only when the stored station name equals this workstation; for
        ' example, stored "PC1" on workstation "PC2" leaves it unticked.
        If DBSettings_Get("WebAPP_AutomatischeAktualisierungStationsname", "") = ThisWorkstationName Then
            cbx_AutoAktualisierung.Checked = True
        Else
            cbx_AutoAktualisierung.Checked = False
        End If

    End Sub

    ' Init Textliste
    Private Sub FillTPTexte(ByVal WebKal As IxnoVan.de.ixnovan.online.Class_WebKal)
        Dim UCT As uc_Text

        ' Clearing first makes a repeated call rebuild the list instead of adding a second set of
        ' text controls.
        Flow_Texte.Controls.Clear()

        ' The service supplies each text's placeholder list and default text; the record supplies
        ' the saved text.
        Dim WB As New IxnoVan.de.ixnovan.online.WebServiceApp


        ' Every block follows one pattern. The Headline string is the key that SaveTexte matches
        ' to put the text back into the same WebKal field. Texts pass through ConvertText2CrLf for
        ' display and through ConvertCrLf2Text when saved.
        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.Text_EmailAnmeldung)
        UCT.Headline = "EmailAnmeldung"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextEmailAnmeldung_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextEmailAnmeldung)
        ' Each control is 25 pixels narrower than the panel; Flow_Texte_Resize keeps that margin
        ' when the panel changes size.
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.Text_EmailTerminvereinbarung)
        UCT.Headline = "EmailTerminvereinbarung"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextEmailTerminvereinbarung_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextEmailTerminvereinbarung)
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.Text_EmailBenutzeranmeldung)
        UCT.Headline = "EmailBenutzeranmeldung"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextEmailBenutzeranmeldung_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextEmailBenutzeranmeldung)
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.Text_EmailErinnerung)
        UCT.Headline = "EmailErinnerung"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextEmailErinnerung_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextEmailErinnerung)
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.Text_SMSErinnerung)
        UCT.Headline = "SMSErinnerung"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextSMSErinnerung_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextSMSErinnerung)
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.TextWebForm_VielenDank)
        UCT.Headline = "WebForm_VielenDank"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextWebForm_VielenDank_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextWebForm_VielenDank)
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.TextWebForm_WichtigeDokumente)
        UCT.Headline = "WebForm_WichtigeDokumente"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextWebForm_WichtigeDokumente_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextWebForm_WichtigeDokumente)
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.TextWebForm_Footer)
        UCT.Headline = "WebForm_Footer"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextWebForm_Footer_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextWebForm_Footer)
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.TextWebForm_RegistrierenErlaubt)
        UCT.Headline = "WebForm_RegistrierenErlaubt"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextWebForm_RegistrierenErlaubt_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextWebForm_RegistrierenErlaubt)
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

        UCT = New uc_Text
        UCT.MainText = ConvertText2CrLf(WebKal.TextWebForm_RegistrierenVerboten)
        UCT.Headline = "WebForm_RegistrierenVerboten"
        UCT.Platzhalter = ConvertText2CrLf(WB.TextWebForm_RegistrierenVerboten_PH)
        UCT.Standardtext = ConvertText2CrLf(WB.TextWebForm_RegistrierenVerboten)
        UCT.Width = Flow_Texte.Width - 25
        Flow_Texte.Controls.Add(UCT)

    End Sub


    ''' <summary>
    ''' Writes each text control back into the field named by its Headline. A headline not listed
    ''' here is skipped without notice, so a headline renamed in FillTPTexte alone stops its text
    ''' from being saved.
    ''' </summary>
    Private Sub SaveTexte(ByRef WebKal As IxnoVan.de.ixnovan.online.Class_WebKal)
        ' The loop casts every control to uc_Text; the panel holds only those because FillTPTexte
        ' clears it before adding. Any other control type would raise an InvalidCastException.
        For Each UCT As uc_Text In Flow_Texte.Controls
            Select Case UCT.Headline
                Case "EmailAnmeldung"
                    WebKal.Text_EmailAnmeldung = ConvertCrLf2Text(UCT.MainText)
                Case "EmailTerminvereinbarung"
                    WebKal.Text_EmailTerminvereinbarung = ConvertCrLf2Text(UCT.MainText)
                Case "EmailBenutzeranmeldung"
                    WebKal.Text_EmailBenutzeranmeldung = ConvertCrLf2Text(UCT.MainText)
                Case "EmailErinnerung"
                    WebKal.Text_EmailErinnerung = ConvertCrLf2Text(UCT.MainText)
                Case "SMSErinnerung"
                    WebKal.Text_SMSErinnerung = ConvertCrLf2Text(UCT.MainText)
                Case "WebForm_VielenDank"
                    WebKal.TextWebForm_VielenDank = ConvertCrLf2Text(UCT.MainText)
                Case "WebForm_WichtigeDokumente"
                    WebKal.TextWebForm_WichtigeDokumente = ConvertCrLf2Text(UCT.MainText)
                Case "WebForm_Footer"
                    WebKal.TextWebForm_Footer = ConvertCrLf2Text(UCT.MainText)
                Case "WebForm_RegistrierenErlaubt"
                    WebKal.TextWebForm_RegistrierenErlaubt = ConvertCrLf2Text(UCT.MainText)
                Case "WebForm_RegistrierenVerboten"
                    WebKal.TextWebForm_RegistrierenVerboten = ConvertCrLf2Text(UCT.MainText)
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Reapplies the 25-pixel margin that FillTPTexte sets, so the text controls follow the panel
    ''' width.
    ''' </summary>
    Private Sub Flow_Texte_Resize(sender As Object, e As EventArgs) Handles Flow_Texte.Resize
        For Each UCT As uc_Text In Flow_Texte.Controls
            UCT.Width = Flow_Texte.Width - 25
        Next
    End Sub

    ' Init Web-Sync
    Private Sub FillTPWebKal(ByVal W As IxnoVan.de.ixnovan.online.Class_WebKal)

        ' The address fields come from the licence record found by W.Licence. If that lookup
        ' fails, the message is shown and the calendar fields below are still filled.
        Dim LizInfo As IxnoVan.de.ixnovan.online.Class_AppLicence

        Dim WB As New IxnoVan.de.ixnovan.online.WebServiceApp

        Try
            LizInfo = WB.AppLicenceGetByLicenceCode(W.Licence)

            txt_Name1.Text = LizInfo.Firma
            txt_Name2.Text = LizInfo.Name
            ' These two fields are blanked here rather than filled from the licence record.
            txt_Name3.Text = ""
            txt_Str.Text = ""
            txt_PLZ.Text = LizInfo.PLZ
            txt_Ort.Text = LizInfo.Ort
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Init passes the shared WebKal as W, so these WebKal values and the W values below come
        ' from the same record.
        txt_ID.Text = WebKal.ID
        txt_Code.Text = WebKal.Licence
        txt_EmailRech.Text = W.EmailRech
        txt_EmailName.Text = W.EmailKonto
        txt_emailUser.Text = W.EmailUser
        txt_emailPass.Text = W.EmailPass
        txt_emailAsrv.Text = W.EmailAsrv
        txt_emailEsrv.Text = W.EmailEsrv
        txt_SMStext.Text = W.SMSText

        txt_URLImpressum.Text = W.URLImpress
        txt_URLlogo.Text = W.URLLogo


        txt_KtoName.Text = W.KtoName
        txt_KtoBLZ.Text = W.KtoBLZ
        txt_KtoNr.Text = W.KtoNr

        ' The alternate billing group is ticked and enabled exactly when txt_rgName1 already holds
        ' text.
        If txt_rgName1.Text <> "" Then
            cbx_AbwRg.Checked = True
            grpbx_AbwRg.Enabled = True
        Else
            cbx_AbwRg.Checked = False
            grpbx_AbwRg.Enabled = False
        End If

        cbx_EmailErinnerung.Checked = W.EMailErlaubt
        cbx_SMSerinnerung.Checked = W.SMSerlaubt
        cbx_UserReg.Checked = W.UserReg
        cbx_LoginFirst.Checked = W.LoginFirst


        ' Maps 0 to the debit radio button and 1 to the transfer radio button; any other value
        ' leaves the radio buttons as they were.
        Select Case W.ZahlArt
            Case 0
                rbtn_Abbuchung.Checked = True
                rbtn_Ueberweisung.Checked = False
            Case 1
                rbtn_Abbuchung.Checked = False
                rbtn_Ueberweisung.Checked = True
        End Select


    End Sub
    ''' <summary>
    ''' The reverse of FillTPWebKal. The txt_EmailName box goes into both EmailName and EmailKonto,
    ''' and FillTPWebKal reads EmailKonto back into that box.
    ''' </summary>
    Private Sub FillWebKalFromTabPage(ByRef W As IxnoVan.de.ixnovan.online.Class_WebKal)

        W.EmailRech = txt_EmailRech.Text
        W.EmailName = txt_EmailName.Text
        W.EmailKonto = txt_EmailName.Text

        W.EmailUser = txt_emailUser.Text
        W.EmailPass = txt_emailPass.Text
        W.EmailAsrv = txt_emailAsrv.Text
        W.EmailEsrv = txt_emailEsrv.Text
        W.SMSText = txt_SMStext.Text

        W.URLImpress = txt_URLImpressum.Text
        W.URLLogo = txt_URLlogo.Text

        W.KtoName = txt_KtoName.Text
        W.KtoBLZ = txt_KtoBLZ.Text
        W.KtoNr = txt_KtoNr.Text

        W.EMailErlaubt = cbx_EmailErinnerung.Checked
        W.SMSerlaubt = cbx_SMSerinnerung.Checked
        W.UserReg = cbx_UserReg.Checked
        W.LoginFirst = cbx_LoginFirst.Checked

        ' Radio buttons map to 0, 1 and 2. When none is checked only the message appears: ZahlArt
        ' keeps its earlier value and the caller still sends the record.
        If rbtn_Abbuchung.Checked Then
            W.ZahlArt = 0
        ElseIf rbtn_Ueberweisung.Checked Then
            W.ZahlArt = 1
        ElseIf rbtn_PayPal.Checked Then
            W.ZahlArt = 2
        Else
            MessageBox.Show("Sie müssen eine Zahlungsweise wählen.")
        End If

        ' The message texts go into the same object last, so one WebKalUpdate call sends settings
        ' and texts together.
        SaveTexte(W)

    End Sub
#End Region

    ''' <summary>
    ''' Registers a new calendar: the service assigns the ID, which is stored in the database
    ''' settings under WebAPP_WebKalID and shown on the form.
    ''' </summary>
    Private Sub btn_Anmelden_Click(sender As System.Object, e As System.EventArgs) Handles btn_Anmelden.Click
        Dim W As New IxnoVan.de.ixnovan.online.WebServiceApp


        WebKal = New IxnoVan.de.ixnovan.online.Class_WebKal


        WebKal.Pass = WebPass
        WebKal.Licence = lic.LicenceCode
        WebKal.ID = W.WebKalAdd(WebKal)
        ' Set only on the local object after WebKalAdd, so the service receives it only with a
        ' later WebKalUpdate.
        WebKal.angelegtAm = Date.Now


        tp_WebKal.Enabled = True
        DBSettings_Set(WebAPP_WebKalID, WebKal.ID, "")
        txt_ID.Text = WebKal.ID
        ' The calendar tab's lists are filled as Init fills them for a registered calendar.
        FillTPKalenderLists()


    End Sub

    Private Sub btn_Abbrechen_Click(sender As System.Object, e As System.EventArgs) Handles btn_Abbrechen.Click
        Me.Close()
    End Sub

    Private Sub btn_Uebernehmen_Click(sender As System.Object, e As System.EventArgs) Handles btn_Uebernehmen.Click
        Uebernehmen()
    End Sub

    ''' <summary>
    ''' Unlike Apply, OK closes the dialog only when Uebernehmen returns True.
    ''' </summary>
    Private Sub btn_OK_Click(sender As Object, e As EventArgs) Handles btn_OK.Click
        If Uebernehmen() Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when WebKalUpdate fails. Without the administration right nothing is sent
    ''' and True is returned, so OK simply closes.
    ''' </summary>
    Private Function Uebernehmen() As Boolean
        Dim UpdateSyncPlan As Boolean = True

        If MyUser.IstBerechtigt("WebTermin Administration") Then
            FillWebKalFromTabPage(WebKal)

            Dim WebSrv As New IxnoVan.de.ixnovan.online.WebServiceApp


            If Not WebSrv.WebKalUpdate(WebKal, False) Then
                MessageBox.Show("Fehler beim speichern der WebKalender-Daten")
                UpdateSyncPlan = False
            End If


            Dim RessID As Integer

            ' Only the resource whose ID is shown in txt_Ress_ID is saved. The IDs are compared as
            ' text, so a resource with ID 7 matches "7".
            If lv_Ressourcen.Items.Count > 0 Then
                If txt_Ress_ID.Text <> "" Then
                    For Each LvItem As ListViewItem In lv_Ressourcen.Items
                        Dim R As IxnoVan.de.ixnovan.online.Class_Ressource = LvItem.Tag
                        RessID = R.ID
                        If RessID.ToString = txt_Ress_ID.Text Then
                            FillRessFromTP(R)
                            WebSrv.RessourceUpdate(R)
                            LvItem.Selected = True
                        End If
                    Next


                    ' Rebuilding the list drops the selection, so the loop below selects the saved
                    ' resource again by its ID.
                    FillTPKalenderLists()

                    For Each LvItem As ListViewItem In lv_Ressourcen.Items
                        Dim R As IxnoVan.de.ixnovan.online.Class_Ressource = LvItem.Tag
                        RessID = R.ID
                        If RessID.ToString = txt_Ress_ID.Text Then
                            LvItem.Selected = True
                        End If
                    Next
                End If


            End If

            lv_Ressourcen.Enabled = True

            ' Only one workstation name is stored. An empty entry or this workstation's own entry
            ' is simply written. Another station's entry is replaced only if the user answers Yes,
            ' and No is the default button.
            If cbx_AutoAktualisierung.Checked Then
                If DBSettings_Get("WebAPP_AutomatischeAktualisierungStationsname", "") = "" Or DBSettings_Get("WebAPP_AutomatischeAktualisierungStationsname", "") = ThisWorkstationName Then
                    DBSettings_Set("WebAPP_AutomatischeAktualisierungStationsname", ThisWorkstationName, "")
                Else
                    If MessageBox.Show("Es ist schon der Arbeitsplatz " & DBSettings_Get("WebAPP_AutomatischeAktualisierungStationsname", "") & " für die automatische Aktualisierung eingetragen. Wollen Sie die Einstellung mit diesem Platz überschreiben?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        DBSettings_Set("WebAPP_AutomatischeAktualisierungStationsname", ThisWorkstationName, "")
                    End If
                End If
            Else
                ' Unticking clears the entry only if it names this workstation, so another
                ' station's claim stays untouched.
                If DBSettings_Get("WebAPP_AutomatischeAktualisierungStationsname", "") = ThisWorkstationName Then
                    DBSettings_Set("WebAPP_AutomatischeAktualisierungStationsname", "", "")
                End If
            End If
        Else
            ' Without the right the tabs were disabled in Load, so nothing is read back or sent.
            UpdateSyncPlan = True
        End If

        Return UpdateSyncPlan
    End Function
    ''' <summary>
    ''' Uploads a calendar-wide logo; -1 in place of a resource ID marks it as not belonging to a
    ''' resource. The returned value goes into txt_URLlogo, and the form stays disabled during the
    ''' upload to block input.
    ''' </summary>
    Private Sub btn_SelectLogo_Click(sender As System.Object, e As System.EventArgs) Handles btn_SelectLogo.Click
        Dim ofd As New OpenFileDialog()

        ofd.Filter = "Image Files (*.bmp, *.jpg)|*.bmp;*.jpg"
        ofd.Multiselect = False
        If ofd.ShowDialog() = DialogResult.OK Then
            Me.Enabled = False
            txt_URLlogo.Text = SaveFileToServer(ofd.FileName, "Logo.jpg", WebKal.ID, -1)
            Me.Enabled = True
        End If
    End Sub
    Private Sub btn_TestnachrichtSenden_Click(sender As System.Object, e As System.EventArgs) Handles btn_TestnachrichtSenden.Click
        ' Sends a test message from the sender address to itself through the outgoing server entered
        ' here ("server" or "server:port"), with the user name and password entered here.
        Try
            ' Accepts "server" or "server:port": "host:587" gives port 587 and "host" falls back
            ' to 25. A non-numeric port makes Integer.Parse throw, and the Catch below reports it.
            Dim Server() As String = txt_emailAsrv.Text.Split(":"c)
            Dim Smtp As New System.Net.Mail.SmtpClient(Server(0), If(Server.Length > 1, Integer.Parse(Server(1)), 25))
            Smtp.Credentials = New System.Net.NetworkCredential(txt_emailUser.Text, txt_emailPass.Text)
            ' The address in txt_EmailName is both sender and recipient.
            Smtp.Send(txt_EmailName.Text, txt_EmailName.Text, "WEBtermin Testnachricht", "Dies ist eine Testnachricht der WEBtermin Verwaltung.")
            MessageBox.Show("Die Testnachricht wurde an " & txt_EmailName.Text & " gesendet.")
        Catch ex As Exception
            MessageBox.Show("Die Testnachricht konnte nicht gesendet werden: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the resource on the service first to get its ID. The list item then carries the
    ''' object in Tag, which Uebernehmen reads back as a Class_Ressource, and FillTPKalender shows
    ''' it for editing.
    ''' </summary>
    Private Sub btn_AddRessource_Click(sender As System.Object, e As System.EventArgs) Handles btn_AddRessource.Click
        Dim R As New IxnoVan.de.ixnovan.online.Class_Ressource
        Dim W As New IxnoVan.de.ixnovan.online.WebServiceApp

        R.Name = "<neu>"
        R.WebKalID = WebKal.ID
        Dim ID As Integer = W.RessourceAdd(R)
        R.ID = ID

        Dim lvi As New ListViewItem()

        lvi.Tag = R
        lvi.Text = R.Name
        lv_Ressourcen.Items.Add(lvi)

        FillTPKalender(R)

    End Sub

    ''' <summary>
    ''' Deletes the resource shown in txt_Ress_ID, after a confirmation whose default button is No.
    ''' The list is then rebuilt from the service and its first entry selected.
    ''' </summary>
    Private Sub btn_DelRessource_Click(sender As System.Object, e As System.EventArgs) Handles btn_DelRessource.Click
        If MessageBox.Show("Wollen Sie die ausgewählte Ressource wirklich löschen? Alle Online-Termine gehen verloren!", "Achtung", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            Dim RessSrv As New IxnoVan.de.ixnovan.online.WebServiceApp
            If Not RessSrv.RessourceDelete(Integer.Parse(txt_Ress_ID.Text), WebKal.ID) Then
                MessageBox.Show("Es ist ein Fehler beim löschen der Ressource aufgetreten.")
            End If


            FillTPKalenderLists()

            lv_Ressourcen.Enabled = True
            If lv_Ressourcen.Items.Count > 0 Then lv_Ressourcen.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Uploads a logo for the resource shown in txt_Ress_ID. Uebernehmen then runs even when the
    ''' file dialog was cancelled, saving all pending edits.
    ''' </summary>
    Private Sub btn_RessLogo_Click(sender As System.Object, e As System.EventArgs) Handles btn_RessLogo.Click
        Dim ofd As New OpenFileDialog()

        ofd.Filter = "Image Files (*.bmp, *.jpg, *.png)|*.bmp;*.jpg;*.png"
        ofd.Multiselect = False
        If ofd.ShowDialog() = DialogResult.OK Then
            Me.Enabled = False
            txt_Ress_Logo.Text = SaveFileToServer(ofd.FileName, "Logo.jpg", WebKal.ID, Integer.Parse(txt_Ress_ID.Text))
            Me.Enabled = True
        End If
        Uebernehmen()
    End Sub

    Private Sub btn_Dok_Add_Click(sender As System.Object, e As System.EventArgs) Handles btn_Dok_Add.Click
        Dim ofd As New OpenFileDialog()

        ofd.Filter = "Document Files (*.pdf, *.doc, *.tif, *.jpg)|*.pdf;*.doc;*.tif;*.jpg"
        ofd.Multiselect = False
        If ofd.ShowDialog() = DialogResult.OK Then
            Me.Enabled = False
            ' The stored name is the part after the last backslash; "C:\a\Plan.pdf" becomes
            ' "Plan.pdf".
            SaveDocFileToServer(ofd.FileName, ofd.FileName.Substring(ofd.FileName.LastIndexOf("\") + 1), WebKal.ID, Integer.Parse(txt_Ress_ID.Text))
            Me.Enabled = True
        End If

        ' The list is reloaded from the service whether or not a file was chosen.
        FillInfoAndDocList(WebKal.ID, Integer.Parse(txt_Ress_ID.Text))
    End Sub

    Private Sub btn_Info_Add_Click(sender As System.Object, e As System.EventArgs) Handles btn_Info_Add.Click
        Dim ofd As New OpenFileDialog()

        ofd.Filter = "Document Files (*.pdf, *.doc, *.tif, *.jpg)|*.pdf;*.doc;*.tif;*.jpg"
        ofd.Multiselect = False
        If ofd.ShowDialog() = DialogResult.OK Then
            Me.Enabled = False
            ' Same flow as the document upload, but the file goes into the info list for the shown
            ' resource.
            SaveInfoFileToServer(ofd.FileName, ofd.FileName.Substring(ofd.FileName.LastIndexOf("\") + 1), WebKal.ID, Integer.Parse(txt_Ress_ID.Text))
            Me.Enabled = True
        End If

        FillInfoAndDocList(WebKal.ID, Integer.Parse(txt_Ress_ID.Text))
    End Sub


End Class
