<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class User_Anlegen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnEintragen As System.Windows.Forms.Button
    Friend WithEvents txtAnmeldename As System.Windows.Forms.TextBox
    Friend WithEvents txtVorname As System.Windows.Forms.TextBox
    Friend WithEvents txtNachname As System.Windows.Forms.TextBox
    Friend WithEvents txtPass1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPass2 As System.Windows.Forms.TextBox
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtAnmeldename = New System.Windows.Forms.TextBox
        Me.txtVorname = New System.Windows.Forms.TextBox
        Me.txtNachname = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPass1 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPass2 = New System.Windows.Forms.TextBox
        Me.btnEintragen = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtAnmeldename
        '
        Me.txtAnmeldename.Location = New System.Drawing.Point(24, 24)
        Me.txtAnmeldename.Name = "txtAnmeldename"
        Me.txtAnmeldename.Size = New System.Drawing.Size(184, 20)
        Me.txtAnmeldename.TabIndex = 1
        '
        'txtVorname
        '
        Me.txtVorname.Location = New System.Drawing.Point(248, 24)
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.Size = New System.Drawing.Size(200, 20)
        Me.txtVorname.TabIndex = 2
        '
        'txtNachname
        '
        Me.txtNachname.Location = New System.Drawing.Point(248, 64)
        Me.txtNachname.Name = "txtNachname"
        Me.txtNachname.Size = New System.Drawing.Size(200, 20)
        Me.txtNachname.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(24, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Anmeldename"
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Location = New System.Drawing.Point(248, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Vorname"
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Location = New System.Drawing.Point(248, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nachname"
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label4.Location = New System.Drawing.Point(24, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Passwort"
        '
        'txtPass1
        '
        Me.txtPass1.Location = New System.Drawing.Point(24, 80)
        Me.txtPass1.Name = "txtPass1"
        Me.txtPass1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass1.Size = New System.Drawing.Size(184, 20)
        Me.txtPass1.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.Location = New System.Drawing.Point(24, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Passwort bestätigen"
        '
        'txtPass2
        '
        Me.txtPass2.Location = New System.Drawing.Point(24, 120)
        Me.txtPass2.Name = "txtPass2"
        Me.txtPass2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass2.Size = New System.Drawing.Size(184, 20)
        Me.txtPass2.TabIndex = 5
        '
        'btnEintragen
        '
        Me.btnEintragen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEintragen.Location = New System.Drawing.Point(248, 120)
        Me.btnEintragen.Name = "btnEintragen"
        Me.btnEintragen.Size = New System.Drawing.Size(96, 24)
        Me.btnEintragen.TabIndex = 6
        Me.btnEintragen.Text = "Eintragen"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbrechen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAbbrechen.Location = New System.Drawing.Point(352, 120)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(96, 24)
        Me.btnAbbrechen.TabIndex = 10
        Me.btnAbbrechen.Text = "Abbrechen"
        '
        'User_Anlegen
        '
        Me.AcceptButton = Me.btnEintragen
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(466, 160)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnEintragen)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPass2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPass1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtVorname)
        Me.Controls.Add(Me.txtNachname)
        Me.Controls.Add(Me.txtAnmeldename)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "User_Anlegen"
        Me.Text = "User_Anlegen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
