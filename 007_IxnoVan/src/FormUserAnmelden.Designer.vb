<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormUserAnmelden
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtPasswort As System.Windows.Forms.TextBox
    Friend WithEvents Label_Username As System.Windows.Forms.Label
    Friend WithEvents Label_Password As System.Windows.Forms.Label
    Friend WithEvents btnOK As Qios.DevSuite.Components.QButton
    Friend WithEvents btnAbbrechen As Qios.DevSuite.Components.QButton
    Friend WithEvents grpbx_Info As System.Windows.Forms.GroupBox
    Friend WithEvents lblHinweis As System.Windows.Forms.Label

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.txtPasswort = New System.Windows.Forms.TextBox
        Me.Label_Username = New System.Windows.Forms.Label
        Me.Label_Password = New System.Windows.Forms.Label
        Me.btnOK = New Qios.DevSuite.Components.QButton
        Me.btnAbbrechen = New Qios.DevSuite.Components.QButton
        Me.grpbx_Info = New System.Windows.Forms.GroupBox
        Me.lblHinweis = New System.Windows.Forms.Label
        Me.grpbx_Info.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtUserName
        '
        Me.txtUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(124, 125)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(272, 22)
        Me.txtUserName.TabIndex = 1
        '
        'txtPasswort
        '
        Me.txtPasswort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPasswort.Location = New System.Drawing.Point(124, 161)
        Me.txtPasswort.Name = "txtPasswort"
        Me.txtPasswort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswort.Size = New System.Drawing.Size(272, 22)
        Me.txtPasswort.TabIndex = 2
        '
        'Label_Username
        '
        Me.Label_Username.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label_Username.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Username.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_Username.Location = New System.Drawing.Point(20, 129)
        Me.Label_Username.Name = "Label_Username"
        Me.Label_Username.Size = New System.Drawing.Size(100, 16)
        Me.Label_Username.TabIndex = 2
        Me.Label_Username.Text = "Benutzername: "
        Me.Label_Username.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_Password
        '
        Me.Label_Password.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Password.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label_Password.Location = New System.Drawing.Point(52, 165)
        Me.Label_Password.Name = "Label_Password"
        Me.Label_Password.Size = New System.Drawing.Size(68, 16)
        Me.Label_Password.TabIndex = 3
        Me.Label_Password.Text = "Passwort: "
        Me.Label_Password.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnOK.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnOK.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnOK.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnOK.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnOK.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnOK.Image = Nothing
        Me.btnOK.Location = New System.Drawing.Point(196, 193)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(96, 24)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAbbrechen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAbbrechen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAbbrechen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnAbbrechen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnAbbrechen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnAbbrechen.Image = Nothing
        Me.btnAbbrechen.Location = New System.Drawing.Point(300, 193)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(96, 24)
        Me.btnAbbrechen.TabIndex = 4
        Me.btnAbbrechen.Text = "Abbrechen"
        '
        'grpbx_Info
        '
        Me.grpbx_Info.Controls.Add(Me.lblHinweis)
        Me.grpbx_Info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grpbx_Info.Location = New System.Drawing.Point(300, 22)
        Me.grpbx_Info.Name = "grpbx_Info"
        Me.grpbx_Info.Size = New System.Drawing.Size(116, 35)
        Me.grpbx_Info.TabIndex = 6
        Me.grpbx_Info.TabStop = False
        Me.grpbx_Info.Text = "Hinweis:"
        Me.grpbx_Info.Visible = False
        '
        'lblHinweis
        '
        Me.lblHinweis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblHinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinweis.Location = New System.Drawing.Point(8, 20)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(408, 52)
        Me.lblHinweis.TabIndex = 0
        '
        'FormUserAnmelden
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(409, 235)
        Me.Controls.Add(Me.grpbx_Info)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label_Password)
        Me.Controls.Add(Me.Label_Username)
        Me.Controls.Add(Me.txtPasswort)
        Me.Controls.Add(Me.txtUserName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUserAnmelden"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Benutzer anmelden"
        Me.TopMost = True
        Me.grpbx_Info.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
