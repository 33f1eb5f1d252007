''' <summary>
''' Login dialog that collects a username and password. The caller passes a preset name to the
''' constructor and may call SetHinweisText before showing the form, because Load copies the hint
''' and name into the controls only once. OK closes the dialog with DialogResult.OK only when the
''' username box is not empty, and the caller then reads the entered values through GetUsername and
''' GetPasswort.
''' </summary>
Public Class FormUserAnmelden
    Inherits System.Windows.Forms.Form
    Dim Hinweis As String
    Dim Username As String
    Dim Passwort As String
    Dim MyStyle As Class_FormStyle_RoundCorner


    Public Sub New(ByVal User_Name As String)
        MyBase.New()
        Username = User_Name
        InitializeComponent()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtUserName.Text.Length > 0 Then
            Username = txtUserName.Text
            ' The password may be empty; only the username is checked.
            Passwort = txtPasswort.Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show(i18n("Please enter username!"))
        End If
    End Sub

    Private Sub FormUserAnmelden_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle_RoundCorner(Me, "IxnoVan", False, False, False, False)
        SetContext()
        lblHinweis.Text = Hinweis
        ' The info group box is made visible only for a non-empty hint.
        If Not String.IsNullOrEmpty(Hinweis) Then grpbx_Info.Visible = True
        txtUserName.Text = Username
        ' Focus goes to the password, since the username is already filled in.
        txtPasswort.Focus()
    End Sub

    Private Sub SetContext()
        grpbx_Info.Text = i18n("Information:")
        Label_Username.Text = i18n("Username:")
        Label_Password.Text = i18n("Password:")
        btnOK.Text = i18n("Ok")
        btnAbbrechen.Text = i18n("Cancel")
    End Sub

    ''' <summary>
    ''' This has no effect on the label once Load has run.
    ''' </summary>
    Public Sub SetHinweisText(ByVal hw As String)
        Hinweis = hw
    End Sub

    Public Function GetUsername() As String
        Return Username
    End Function

    Public Function GetPasswort() As String
        Return Passwort
    End Function

End Class
