''' <summary>
''' Form for creating a user: on load its captions are localized through i18n, and the save button
''' is enabled only while both password boxes hold the same text. Saving checks three required
''' fields, inserts the user, reads that user back by name and password, passes element 4 of the
''' result and DBGetAlleRessourcen to DBUser_SetRessourcen_Update, then closes.
''' </summary>
Public Class User_Anlegen

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both TextChanged handlers repeat this comparison so the button follows whichever box changed
    ''' last; "abc" against "ab" disables it.
    ''' </summary>
    Private Sub txtPass1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPass1.TextChanged
        If txtPass1.Text = txtPass2.Text Then
            btnEintragen.Enabled = True
        Else
            btnEintragen.Enabled = False
        End If
    End Sub


    Private Sub txtPass2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPass2.TextChanged
        If txtPass1.Text = txtPass2.Text Then
            btnEintragen.Enabled = True
        Else
            btnEintragen.Enabled = False
        End If
    End Sub

    Private Sub btnEintragen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEintragen.Click
        ' Collects one line per empty field so every missing entry appears in a single message
        ' box; passwords are not checked here.
        Dim strFehler As String = ""

        If txtAnmeldename.Text = "" Then
            strFehler += i18n("Please enter username") & vbNewLine
        End If
        If txtVorname.Text = "" Then
            strFehler += i18n("Please enter first name") & vbNewLine
        End If
        If txtNachname.Text = "" Then
            strFehler += i18n("Please enter name") & vbNewLine
        End If

        If strFehler.Length > 0 Then
            MessageBox.Show(strFehler)
        Else
            ' If the insert returns False the form stays open and shows nothing.
            If DBUser_UserName_Insert(txtAnmeldename.Text, txtPass1.Text, txtVorname.Text, txtNachname.Text) Then
                Dim aUser As String()
                aUser = DBUser_GetUserByNameAndPass(txtAnmeldename.Text, txtPass1.Text)
                ' CInt fails if element 4 is not numeric.
                DBUser_SetRessourcen_Update(CInt(aUser(4)), DBGetAlleRessourcen)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub User_Anlegen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = i18n("Add user")
        Label1.Text = i18n("Username")
        Label2.Text = i18n("First name")
        Label3.Text = i18n("Name")
        Label4.Text = i18n("Password")
        Label5.Text = i18n("Repeat password")
        btnEintragen.Text = i18n("Save")
        btnAbbrechen.Text = i18n("Cancel")
    End Sub
End Class
