<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SelectDatabase
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Das folgende Verfahren ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_SelectDatabase))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.txt_DBDatei = New System.Windows.Forms.TextBox
        Me.btn_SelectFile = New System.Windows.Forms.Button
        Me.btn_Save = New Qios.DevSuite.Components.QButton
        Me.rbtn_AccessDB = New System.Windows.Forms.RadioButton
        Me.rbtn_MySQL = New System.Windows.Forms.RadioButton
        Me.txt_MySQL_Host = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_MySQL_Katalog = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_MySQL_Pass = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_MySQL_User = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_MySQL_Port = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_cancel = New Qios.DevSuite.Components.QButton
        Me.btn_StartMYSQLPPK = New Qios.DevSuite.Components.QButton
        Me.lbl_Neustart = New System.Windows.Forms.Label
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(545, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Datenbank auswählen"
        '
        'txt_DBDatei
        '
        Me.txt_DBDatei.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_DBDatei.Location = New System.Drawing.Point(12, 143)
        Me.txt_DBDatei.Name = "txt_DBDatei"
        Me.txt_DBDatei.Size = New System.Drawing.Size(485, 20)
        Me.txt_DBDatei.TabIndex = 0
        '
        'btn_SelectFile
        '
        Me.btn_SelectFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SelectFile.FlatAppearance.BorderSize = 0
        Me.btn_SelectFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SelectFile.Location = New System.Drawing.Point(503, 141)
        Me.btn_SelectFile.Name = "btn_SelectFile"
        Me.btn_SelectFile.Size = New System.Drawing.Size(30, 23)
        Me.btn_SelectFile.TabIndex = 1
        Me.btn_SelectFile.Text = "..."
        Me.btn_SelectFile.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Save.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Save.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Save.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Save.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Save.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Save.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Save.Image = Nothing
        Me.btn_Save.Location = New System.Drawing.Point(362, 322)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 7
        Me.btn_Save.Text = "Speichern"
        '
        'rbtn_AccessDB
        '
        Me.rbtn_AccessDB.AutoSize = True
        Me.rbtn_AccessDB.Checked = True
        Me.rbtn_AccessDB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rbtn_AccessDB.Location = New System.Drawing.Point(12, 120)
        Me.rbtn_AccessDB.Name = "rbtn_AccessDB"
        Me.rbtn_AccessDB.Size = New System.Drawing.Size(152, 17)
        Me.rbtn_AccessDB.TabIndex = 9
        Me.rbtn_AccessDB.TabStop = True
        Me.rbtn_AccessDB.Text = "Access Datenbank (*.mdb)"
        Me.rbtn_AccessDB.UseVisualStyleBackColor = True
        '
        'rbtn_MySQL
        '
        Me.rbtn_MySQL.AutoSize = True
        Me.rbtn_MySQL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rbtn_MySQL.Location = New System.Drawing.Point(12, 180)
        Me.rbtn_MySQL.Name = "rbtn_MySQL"
        Me.rbtn_MySQL.Size = New System.Drawing.Size(116, 17)
        Me.rbtn_MySQL.TabIndex = 10
        Me.rbtn_MySQL.Text = "MySQL Datenbank"
        Me.rbtn_MySQL.UseVisualStyleBackColor = True
        '
        'txt_MySQL_Host
        '
        Me.txt_MySQL_Host.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_Host.Location = New System.Drawing.Point(58, 203)
        Me.txt_MySQL_Host.Name = "txt_MySQL_Host"
        Me.txt_MySQL_Host.Size = New System.Drawing.Size(295, 20)
        Me.txt_MySQL_Host.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txt_MySQL_Host, "Der Server mit der MySQL Datenbank (IP oder Hostname)")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 206)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Server:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Katalog:"
        '
        'txt_MySQL_Katalog
        '
        Me.txt_MySQL_Katalog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_Katalog.Location = New System.Drawing.Point(58, 229)
        Me.txt_MySQL_Katalog.Name = "txt_MySQL_Katalog"
        Me.txt_MySQL_Katalog.Size = New System.Drawing.Size(295, 20)
        Me.txt_MySQL_Katalog.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txt_MySQL_Katalog, "Name der Datenbank / Katalog der in MySQL angelegt werden soll")
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(380, 235)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Passwort:"
        '
        'txt_MySQL_Pass
        '
        Me.txt_MySQL_Pass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_Pass.Location = New System.Drawing.Point(433, 232)
        Me.txt_MySQL_Pass.Name = "txt_MySQL_Pass"
        Me.txt_MySQL_Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_MySQL_Pass.Size = New System.Drawing.Size(100, 20)
        Me.txt_MySQL_Pass.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txt_MySQL_Pass, "MySQL Passwort")
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(400, 209)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "User:"
        '
        'txt_MySQL_User
        '
        Me.txt_MySQL_User.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_User.Location = New System.Drawing.Point(433, 206)
        Me.txt_MySQL_User.Name = "txt_MySQL_User"
        Me.txt_MySQL_User.Size = New System.Drawing.Size(100, 20)
        Me.txt_MySQL_User.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txt_MySQL_User, "MySQL User")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(27, 258)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Port:"
        '
        'txt_MySQL_Port
        '
        Me.txt_MySQL_Port.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_Port.Location = New System.Drawing.Point(58, 255)
        Me.txt_MySQL_Port.Name = "txt_MySQL_Port"
        Me.txt_MySQL_Port.Size = New System.Drawing.Size(295, 20)
        Me.txt_MySQL_Port.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_MySQL_Port, "Der Port von MySQL (Standard: 3306)")
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_cancel.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_cancel.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_cancel.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_cancel.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_cancel.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_cancel.Image = Nothing
        Me.btn_cancel.Location = New System.Drawing.Point(458, 322)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 8
        Me.btn_cancel.Text = "Abbrechen"
        '
        'btn_StartMYSQLPPK
        '
        Me.btn_StartMYSQLPPK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_StartMYSQLPPK.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartMYSQLPPK.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartMYSQLPPK.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartMYSQLPPK.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartMYSQLPPK.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartMYSQLPPK.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_StartMYSQLPPK.Image = Nothing
        Me.btn_StartMYSQLPPK.Location = New System.Drawing.Point(383, 255)
        Me.btn_StartMYSQLPPK.Name = "btn_StartMYSQLPPK"
        Me.btn_StartMYSQLPPK.Size = New System.Drawing.Size(150, 23)
        Me.btn_StartMYSQLPPK.TabIndex = 6
        Me.btn_StartMYSQLPPK.Text = "MYSQLPPK Administrator"
        '
        'lbl_Neustart
        '
        Me.lbl_Neustart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Neustart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Neustart.ForeColor = System.Drawing.Color.Red
        Me.lbl_Neustart.Location = New System.Drawing.Point(91, 325)
        Me.lbl_Neustart.Name = "lbl_Neustart"
        Me.lbl_Neustart.Size = New System.Drawing.Size(265, 20)
        Me.lbl_Neustart.TabIndex = 18
        Me.lbl_Neustart.Text = "Neustart der Anwendung erforderlich!"
        Me.lbl_Neustart.Visible = False
        '
        'Form_SelectDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(545, 357)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.lbl_Neustart)
        Me.Controls.Add(Me.btn_StartMYSQLPPK)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_MySQL_Port)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_MySQL_Pass)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_MySQL_User)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_MySQL_Katalog)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_MySQL_Host)
        Me.Controls.Add(Me.rbtn_MySQL)
        Me.Controls.Add(Me.rbtn_AccessDB)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_SelectFile)
        Me.Controls.Add(Me.txt_DBDatei)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(464, 284)
        Me.Name = "Form_SelectDatabase"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Datenbank auswählen"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents txt_DBDatei As System.Windows.Forms.TextBox
    Friend WithEvents btn_SelectFile As System.Windows.Forms.Button
    Friend WithEvents btn_Save As Qios.DevSuite.Components.QButton
    Friend WithEvents rbtn_AccessDB As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_MySQL As System.Windows.Forms.RadioButton
    Friend WithEvents txt_MySQL_Host As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQL_Katalog As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQL_Pass As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQL_User As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQL_Port As System.Windows.Forms.TextBox
    Friend WithEvents btn_cancel As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_StartMYSQLPPK As Qios.DevSuite.Components.QButton
    Friend WithEvents lbl_Neustart As System.Windows.Forms.Label
End Class
