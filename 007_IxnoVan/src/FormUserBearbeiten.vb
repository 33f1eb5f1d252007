Imports IxnoVan.ModuleLokalisierung
''' <summary>
''' The form edits one user's login name, password, first name and last name, and writes them back
''' in one update.
''' </summary>
Public Class FormUserBearbeiten

#Region "Variablen"
    'Die ID des Users übernommen im aufrufenden Form
    Public User_ID As Integer

    'Folgendes wird übernommen
    Public DB_SOURCE As String
    Public DB_Provider As String

#End Region


#Region "EVENTS"
    ''' <summary>
    ''' The caller must set User_ID before the form is shown, because the record is fetched by that
    ''' ID here.
    ''' </summary>
    Private Sub FormUserBearbeiten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetContext()
        'Aktuelle Daten aus der DB abrufen und eintragen
        Dim Values As String()
        ' The returned array is read by position: 0 is the login name, 1 the password, 2 the first
        ' name and 3 the last name.
        Values = ModuleDatenbank.DBUser_GetUserByID(Me.User_ID)
        Me.txtAnmeldename.Text = Values(0)
        ' Filling txtPass1 fires its TextChanged while txtPass2 is still empty, which disables
        ' save for a non-empty password. Filling txtPass2 with the same value runs the check again
        ' and enables it.
        Me.txtPass1.Text = Values(1)
        Me.txtPass2.Text = Values(1)
        Me.txtVorname.Text = Values(2)
        Me.txtNachname.Text = Values(3)

    End Sub

    Private Sub SetContext()
        Me.Text = i18n("Edit user")
        Me.Label1.Text = i18n("Username")
        Me.Label2.Text = i18n("First name")
        Me.Label3.Text = i18n("Name")
        Me.Label4.Text = i18n("Password")
        Me.Label5.Text = i18n("Repeat password")

        btnEintragen.Text = i18n("Save")
        btnAbbrechen.Text = i18n("Cancel")
    End Sub


    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only txtPass1 is written, because save can only be clicked while both password boxes hold
    ''' the same text.
    ''' </summary>
    Private Sub btnEintragen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEintragen.Click
        'Datensatz updaten
        ModuleDatenbank.DBUser_UserName_Update(Me.txtAnmeldename.Text, Me.txtPass1.Text, Me.txtVorname.Text, Me.txtNachname.Text, User_ID)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both password boxes run the same comparison on every change. Save is enabled exactly when
    ''' the two entries match, including when both are empty.
    ''' </summary>
    Private Sub txtPass1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPass1.TextChanged
        If Me.txtPass1.Text = Me.txtPass2.Text Then
            Me.btnEintragen.Enabled = True
        Else
            Me.btnEintragen.Enabled = False
        End If
    End Sub

    Private Sub txtPass2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPass2.TextChanged
        If Me.txtPass1.Text = Me.txtPass2.Text Then
            Me.btnEintragen.Enabled = True
        Else
            Me.btnEintragen.Enabled = False
        End If
    End Sub
#End Region

End Class
