' Shows a dialog that lists users and user groups from the database, lets the operator tick which
' groups the selected user belongs to, and opens modal child dialogs to create, edit or delete
' users and groups and to assign rights and resources. Form_füllen reloads both lists and
' re-derives button states from the public User field, which the caller must set before the form
' loads. Selecting both a user and a group enables btnÜbernehmen, and its click writes the ticked
' group IDs back. Whether btnÜbernehmen is enabled also serves as the unsaved-changes flag that
' the OK and close buttons read.
Option Explicit On 

Public Class frmUserAdmin

    ''' <summary>
    ''' Logged-in user whose IstBerechtigt answers decide which buttons are enabled; Load and
    ''' Form_füllen dereference it, so it has to be assigned before the form is shown.
    ''' </summary>
    Public User As ClassUser
    Dim MyStyle As Class_FormStyle

    Public Sub New()
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        System.Windows.Forms.Application.EnableVisualStyles()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim l As Integer
        Dim n_ticks As Integer
        ' This is a shared property, so the setting applies to every control in the process, not
        ' only to this form.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "Benutzerverwaltung")
        Call SetContext()
        Call Form_füllen()

        ' Fenster transparent machen:
        Me.Opacity = 0
        Me.Visible = False

        ' Fenster (ohne Akzeptanz) einblenden:
        n_ticks = 10

        For i = 1 To n_ticks
            ' With n_ticks = 10, step i gives (100 / 10 * i) / 100 = 0.1 * i, so opacity goes 0.1,
            ' 0.2 … 1.0; the loops contain no delay, so the fade lasts only as long as the
            ' assignments take.
            Me.Opacity = (100 / n_ticks * i) / 100
        Next i

        Me.Opacity = 0
        Me.Visible = True

        n_ticks = 100

        For l = 1 To n_ticks
            ' Here n_ticks = 100, so opacity rises in steps of 0.01 up to 1.0.
            Me.Opacity = (100 / n_ticks * l) / 100
        Next l

        '------Rechte prüfen--------
        btn_UserAnlegen.Enabled = User.IstBerechtigt("Benutzer anlegen")
        ' Both group controls depend on the same right, so without "Gruppen zuweisen" the user can
        ' neither tick groups nor create a group.
        CListBoxGruppen.Enabled = User.IstBerechtigt("Gruppen zuweisen")
        btn_GruppeAnlegen.Enabled = User.IstBerechtigt("Gruppen zuweisen")

        '-------------------
    End Sub

    ''' <summary>
    ''' Sets every caption through i18n from English source texts; it runs once from Load, before
    ''' the lists are filled.
    ''' </summary>
    Private Sub SetContext()

        Me.Text = i18n("User management")

        GroupBox_Benutzer.Text = i18n("User:")
        GroupBox_UserGroup.Text = i18n("User-groups:")

        btn_UserAnlegen.Text = i18n("New")
        btn_UserLöschen.Text = i18n("Delete")
        btn_UserBearbeiten.Text = i18n("Edit")
        btn_Ressourcen_zuweisen.Text = i18n("Ressources")

        btnUserRechte.Text = i18n("Rights")

        btn_GruppeAnlegen.Text = i18n("New")
        btn_GruppeLöschen.Text = i18n("Delete")
        btnGruppeRechte.Text = i18n("Rights")

        btnOK.Text = i18n("Ok")
        btnÜbernehmen.Text = i18n("Save")
        btnAbbrechen.Text = i18n("Close")

    End Sub

    ''' <summary>
    ''' Every list entry must end with an ID in square brackets, because all ID lookups below parse
    ''' that suffix. Reloading clears the items, so any unsaved ticks are lost.
    ''' </summary>
    Public Sub Form_füllen()
        ListBoxUser.Items.Clear()
        CListBoxGruppen.Items.Clear()
        Dim Name As String
        Dim gruppe As String


        For Each Name In (DBUser_GetAllUserName())
            ListBoxUser.Items.Add(Name)
        Next
        For Each gruppe In (DBUser_GetAlleGruppen())
            CListBoxGruppen.Items.Add(gruppe)
        Next

        '------Rechte prüfen--------
        btn_UserBearbeiten.Enabled = User.IstBerechtigt("Benutzer bearbeiten")

        ' These buttons are enabled by rights alone, even when nothing is selected, which is why
        ' their click handlers return early on SelectedIndex -1.
        btnUserRechte.Enabled = User.IstBerechtigt("Rechte zuweisen User")
        btn_UserLöschen.Enabled = User.IstBerechtigt("Benutzer löschen")

        btn_GruppeLöschen.Enabled = User.IstBerechtigt("Gruppe löschen")
        btnGruppeRechte.Enabled = User.IstBerechtigt("Rechte zuweisen Group")
        btn_Ressourcen_zuweisen.Enabled = User.IstBerechtigt("Ressourcen zuweisen")
        '-------------------
    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        ' An enabled btnÜbernehmen means the group ticks are not saved yet; OK in the warning
        ' discards them and closes, and Cancel keeps the form open.
        If btnÜbernehmen.Enabled Then


            If MessageBox.Show(i18n("Changes are not taken over!"), "", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.OK Then
                Me.Close()
            End If
        Else

            Me.Close()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Saves pending group assignments first, so OK acts as save and close.
        If btnÜbernehmen.Enabled Then btnÜbernehmen_Click(sender, e)
        Me.Close()
    End Sub


    Private Sub ListBoxUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxUser.SelectedIndexChanged
        Dim i As Integer
        Dim ID As Integer
        Dim j As Integer


        If ListBoxUser.SelectedIndex > -1 Then
            ' These buttons are switched on first and then overwritten by the rights checks below,
            ' so their final state equals the user's rights.
            btnUserRechte.Enabled = True
            btn_UserBearbeiten.Enabled = True
            btn_UserLöschen.Enabled = True
            btn_Ressourcen_zuweisen.Enabled = True
            '------Rechte prüfen--------
            btn_UserBearbeiten.Enabled = User.IstBerechtigt("Benutzer bearbeiten")

            btnUserRechte.Enabled = User.IstBerechtigt("Rechte zuweisen User")
            btn_UserLöschen.Enabled = User.IstBerechtigt("Benutzer löschen")

            btn_Ressourcen_zuweisen.Enabled = User.IstBerechtigt("Ressourcen zuweisen")
            '-------------------
            If CListBoxGruppen.SelectedIndex > -1 Then btnÜbernehmen.Enabled = True

            ' Clears all ticks before applying the new user's memberships, otherwise ticks from
            ' the previously selected user would remain.
            For i = 0 To CListBoxGruppen.Items.Count - 1
                CListBoxGruppen.SetItemChecked(i, False)
            Next


            ' Each group ID of the user is compared with the bracketed ID of every entry; for
            ' example, membership ID 3 ticks "Staff [3]". An ID with no matching entry ticks
            ' nothing.
            For Each ID In DBUser_GetGruppeIDByUserID(getUserIDfromListBox())
                For j = 0 To CListBoxGruppen.Items.Count - 1
                    If getGruppenIDfromText(CListBoxGruppen.Items(j)) = ID Then CListBoxGruppen.SetItemChecked(j, True)
                Next
            Next
        Else
            ' These are set to False and then overwritten by the rights checks, so without a
            ' selection the buttons still follow the user's rights; only Save stays off.
            btnUserRechte.Enabled = False
            btn_UserBearbeiten.Enabled = False
            btn_UserLöschen.Enabled = False
            btn_Ressourcen_zuweisen.Enabled = False
            btnÜbernehmen.Enabled = False
            '------Rechte prüfen--------
            btn_UserBearbeiten.Enabled = User.IstBerechtigt("Benutzer bearbeiten")

            btnUserRechte.Enabled = User.IstBerechtigt("Rechte zuweisen User")
            btn_UserLöschen.Enabled = User.IstBerechtigt("Benutzer löschen")

            btn_Ressourcen_zuweisen.Enabled = User.IstBerechtigt("Ressourcen zuweisen")
            '-------------------
        End If

    End Sub

    Private Sub btnUserHinzufügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnUserLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnUserRechte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserRechte.Click
        ' Needed because the button can be enabled by rights while no user is selected.
        If ListBoxUser.SelectedIndex = -1 Then Exit Sub
        Dim f As FormUserRechte = New FormUserRechte
        f.User__ID = getUserIDfromListBox()
        f.ShowDialog()
    End Sub

    Private Sub btnGruppeHinzufügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnGruppeLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnGruppeRechte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGruppeRechte.Click
        ' Guards the same case as btnUserRechte_Click, for the group list.
        If CListBoxGruppen.SelectedIndex = -1 Then Exit Sub
        Dim f As FormGruppenRechte = New FormGruppenRechte
        f.Gruppen__ID = getGruppenIDfromListBox()
        f.ShowDialog()
    End Sub

    Private Sub CListBoxGruppen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CListBoxGruppen.SelectedIndexChanged
        If CListBoxGruppen.SelectedIndex > -1 Then
            btnGruppeRechte.Enabled = User.IstBerechtigt("Rechte zuweisen Group")
            btn_GruppeLöschen.Enabled = User.IstBerechtigt("Gruppe löschen")

            ' Mirrors the rule in ListBoxUser_SelectedIndexChanged: Save needs a selection in both
            ' lists.
            If ListBoxUser.SelectedIndex > -1 Then btnÜbernehmen.Enabled = True
        Else
            btnGruppeRechte.Enabled = False
            btn_GruppeLöschen.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Collects the bracketed IDs of all ticked groups in list order and passes them, together with
    ''' the selected user's ID, to DBUser_GruppeUser_Update. Disabling the button afterwards marks
    ''' the changes as saved for the close buttons.
    ''' </summary>
    Private Sub btnÜbernehmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnÜbernehmen.Click
        Dim Gruppen As Collection
        Dim i As Integer
        Gruppen = New Collection
        For i = 0 To CListBoxGruppen.Items.Count - 1
            If CListBoxGruppen.GetItemChecked(i) Then Call Gruppen.Add(getGruppenIDfromText(CListBoxGruppen.Items(i)))
        Next

        Call DBUser_GruppeUser_Update(Gruppen, getUserIDfromListBox)
        btnÜbernehmen.Enabled = False
    End Sub
    ''' <summary>
    ''' Returns the number between the last "[" and the last "]" of the selected entry, e.g. "Admin
    ''' [12]" gives Substring(7, 2) = "12", converted to 12. With no selection the function falls
    ''' through and returns 0. An entry without brackets makes Substring throw.
    ''' </summary>
    Private Function getUserIDfromListBox() As Integer
        If ListBoxUser.SelectedIndex <> -1 Then
            Return (ListBoxUser.SelectedItem.substring((ListBoxUser.SelectedItem.LastIndexOf("[") + 1), ListBoxUser.SelectedItem.LastIndexOf("]") - ListBoxUser.SelectedItem.LastIndexOf("[") - 1))
        End If
    End Function

    ''' <summary>
    ''' Uses the same bracket parsing as getUserIDfromListBox on the selected group; the late-bound
    ''' string result is converted implicitly to Integer, so non-numeric text between the brackets
    ''' throws.
    ''' </summary>
    Private Function getGruppenIDfromListBox() As Integer
        If CListBoxGruppen.SelectedIndex <> -1 Then
            Return (CListBoxGruppen.SelectedItem.substring((CListBoxGruppen.SelectedItem.LastIndexOf("[") + 1), CListBoxGruppen.SelectedItem.LastIndexOf("]") - CListBoxGruppen.SelectedItem.LastIndexOf("[") - 1))
        End If
    End Function

    ''' <summary>
    ''' Works on any entry text. For example, "Staff [3]" has "[" at index 6 and "]" at 8, so
    ''' Substring(7, 8 - 6 - 1 = 1) gives "3", returned as 3.
    ''' </summary>
    Private Function getGruppenIDfromText(ByVal Text As String) As Integer
        Return Text.Substring(Text.LastIndexOf("[") + 1, Text.LastIndexOf("]") - Text.LastIndexOf("[") - 1)
    End Function

    Private Sub btnBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btn_Ressourcen_zuweisen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ressourcen_zuweisen.Click
        If ListBoxUser.SelectedIndex = -1 Then Exit Sub
        Dim dialog As FormRessourcenZuweisen = New FormRessourcenZuweisen
        dialog.User_ID = getUserIDfromListBox()
        dialog.ShowDialog()
    End Sub

    Private Sub btn_UserAnlegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UserAnlegen.Click
        Dim neu As User_Anlegen
        ' When no user exists yet, a notice comes before the first user is created; it says that
        ' creating one activates the user management and that deleting all users deactivates it
        ' again.
        If DBUser_GetAnzahlBenutzer() = 0 Then

            ' Each Chr(13) + Chr(10) pair is a line break, and two pairs leave an empty line
            ' between the paragraphs.
            MessageBox.Show(i18n("Attention: with putting on the first user the user management is activated by PP calendar") & (Chr(13) + Chr(10) + Chr(13) + Chr(10)) & i18n("Pay attention please to the fact that the first user also receives the right for the user management") & (Chr(13) + Chr(10) + Chr(13) + Chr(10)) & i18n("To deactivate again the user management, extinguish ALL users") & (Chr(13) + Chr(10) + Chr(13) + Chr(10)) & i18n("TIP: If you award the user rights about the user groups, no settings get lost if you the users extinguish"), i18n("Use the user management"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        neu = New User_Anlegen
        neu.ShowDialog()
        ' Reloads after the modal dialog closes so the new user appears; Save is turned off
        ' because reloading dropped any unsaved ticks.
        Form_füllen()
        btnÜbernehmen.Enabled = False
    End Sub

    Private Sub btn_UserBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UserBearbeiten.Click
        If ListBoxUser.SelectedIndex = -1 Then Exit Sub
        Dim neu As FormUserBearbeiten
        neu = New FormUserBearbeiten
        ' The ID has to be set before ShowDialog, because the dialog runs modally from that call.
        neu.User_ID = getUserIDfromListBox()
        neu.ShowDialog()
        CListBoxGruppen.Items.Clear()
        ListBoxUser.Items.Clear()
        Form_füllen()
        btnÜbernehmen.Enabled = False
    End Sub

    Private Sub btn_UserLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UserLöschen.Click
        If ListBoxUser.SelectedIndex = -1 Then Exit Sub
        ' DBUser_UserName_Delete signals failure by returning False; the lists are reloaded either
        ' way.
        If Not DBUser_UserName_Delete(getUserIDfromListBox) Then
            MessageBox.Show(i18n("UiUijui... something wrong at delete user"))
        End If
        CListBoxGruppen.Items.Clear()
        ListBoxUser.Items.Clear()
        Form_füllen()
    End Sub

    Private Sub btn_GruppeAnlegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GruppeAnlegen.Click
        Dim neu As Gruppe_Anlegen
        neu = New Gruppe_Anlegen
        neu.ShowDialog()
        Form_füllen()
        btnÜbernehmen.Enabled = False
    End Sub

    Private Sub btn_GruppeLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GruppeLöschen.Click
        If CListBoxGruppen.SelectedIndex = -1 Then Exit Sub
        ' The result of the delete is not checked; the reload removes the group from the list, and
        ' Save is turned off since all ticks were cleared.
        Call DBUser_UserGruppe_Delete(getGruppenIDfromListBox)
        Form_füllen()
        btnÜbernehmen.Enabled = False
    End Sub
End Class
