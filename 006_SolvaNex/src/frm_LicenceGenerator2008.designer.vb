<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_LicenceGenerator2008
    Inherits System.Windows.Forms.Form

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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_LicenceGenerator2008))
        Me.cbx_Product = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Name = New System.Windows.Forms.TextBox
        Me.txt_company = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_Street = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_ZIP = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_city = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_KVNR = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_ID = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_code = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btn_eintragen = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PicBox_ShowLicence = New System.Windows.Forms.PictureBox
        Me.txt_Password = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_Username = New System.Windows.Forms.TextBox
        Me.ll_Username = New System.Windows.Forms.Label
        Me.ll_LizenzAlsPartner = New System.Windows.Forms.LinkLabel
        Me.rbtn_online = New System.Windows.Forms.RadioButton
        Me.rbtn_telefon = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.panel_online = New System.Windows.Forms.Panel
        Me.Lable_Online = New System.Windows.Forms.Label
        Me.ProgBar_Online = New System.Windows.Forms.ProgressBar
        Me.Label12 = New System.Windows.Forms.Label
        Me.txt_Email = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txt_Options = New System.Windows.Forms.TextBox
        Me.Picbox_ShowLicencePG = New System.Windows.Forms.PictureBox
        Me.pg_LicenceData = New System.Windows.Forms.PropertyGrid
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PicBox_ShowLicence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_online.SuspendLayout()
        CType(Me.Picbox_ShowLicencePG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbx_Product
        '
        Me.cbx_Product.FormattingEnabled = True
        Me.cbx_Product.Items.AddRange(New Object() {"PP Document", "PP Kalender", "ConquestSyncPro"})
        Me.cbx_Product.Location = New System.Drawing.Point(144, 17)
        Me.cbx_Product.Name = "cbx_Product"
        Me.cbx_Product.Size = New System.Drawing.Size(163, 21)
        Me.cbx_Product.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(141, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name"
        '
        'txt_Name
        '
        Me.txt_Name.Location = New System.Drawing.Point(144, 94)
        Me.txt_Name.Name = "txt_Name"
        Me.txt_Name.Size = New System.Drawing.Size(163, 20)
        Me.txt_Name.TabIndex = 2
        '
        'txt_company
        '
        Me.txt_company.Location = New System.Drawing.Point(144, 131)
        Me.txt_company.Name = "txt_company"
        Me.txt_company.Size = New System.Drawing.Size(163, 20)
        Me.txt_company.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(141, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Firma"
        '
        'txt_Street
        '
        Me.txt_Street.Location = New System.Drawing.Point(144, 169)
        Me.txt_Street.Name = "txt_Street"
        Me.txt_Street.Size = New System.Drawing.Size(163, 20)
        Me.txt_Street.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(141, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Straße"
        '
        'txt_ZIP
        '
        Me.txt_ZIP.Location = New System.Drawing.Point(144, 207)
        Me.txt_ZIP.Name = "txt_ZIP"
        Me.txt_ZIP.Size = New System.Drawing.Size(48, 20)
        Me.txt_ZIP.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(141, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "PLZ"
        '
        'txt_city
        '
        Me.txt_city.Location = New System.Drawing.Point(198, 207)
        Me.txt_city.Name = "txt_city"
        Me.txt_city.Size = New System.Drawing.Size(109, 20)
        Me.txt_city.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(195, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Ort"
        '
        'txt_KVNR
        '
        Me.txt_KVNR.Location = New System.Drawing.Point(144, 247)
        Me.txt_KVNR.Name = "txt_KVNR"
        Me.txt_KVNR.Size = New System.Drawing.Size(163, 20)
        Me.txt_KVNR.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(141, 228)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "KVNR"
        '
        'txt_ID
        '
        Me.txt_ID.Location = New System.Drawing.Point(332, 65)
        Me.txt_ID.Name = "txt_ID"
        Me.txt_ID.ReadOnly = True
        Me.txt_ID.Size = New System.Drawing.Size(172, 20)
        Me.txt_ID.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(329, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Computer ID"
        '
        'txt_code
        '
        Me.txt_code.Location = New System.Drawing.Point(332, 102)
        Me.txt_code.Name = "txt_code"
        Me.txt_code.Size = New System.Drawing.Size(172, 20)
        Me.txt_code.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(329, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Freischaltcode"
        '
        'btn_eintragen
        '
        Me.btn_eintragen.Location = New System.Drawing.Point(332, 136)
        Me.btn_eintragen.Name = "btn_eintragen"
        Me.btn_eintragen.Size = New System.Drawing.Size(172, 23)
        Me.btn_eintragen.TabIndex = 9
        Me.btn_eintragen.Text = "Lizenz eintragen"
        Me.btn_eintragen.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(329, 226)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(187, 45)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Lizenzfreischaltung:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tel.: 0123-4 56 78 90" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(332, 178)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(172, 45)
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PicBox_ShowLicence)
        Me.Panel1.Controls.Add(Me.txt_Password)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txt_Username)
        Me.Panel1.Controls.Add(Me.ll_Username)
        Me.Panel1.Controls.Add(Me.ll_LizenzAlsPartner)
        Me.Panel1.Controls.Add(Me.rbtn_online)
        Me.Panel1.Controls.Add(Me.rbtn_telefon)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(123, 316)
        Me.Panel1.TabIndex = 20
        '
        'PicBox_ShowLicence
        '
        Me.PicBox_ShowLicence.Location = New System.Drawing.Point(2, 45)
        Me.PicBox_ShowLicence.Name = "PicBox_ShowLicence"
        Me.PicBox_ShowLicence.Size = New System.Drawing.Size(10, 17)
        Me.PicBox_ShowLicence.TabIndex = 22
        Me.PicBox_ShowLicence.TabStop = False
        '
        'txt_Password
        '
        Me.txt_Password.Location = New System.Drawing.Point(12, 251)
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Size = New System.Drawing.Size(97, 20)
        Me.txt_Password.TabIndex = 1
        Me.txt_Password.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 237)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Passwort:"
        Me.Label11.Visible = False
        '
        'txt_Username
        '
        Me.txt_Username.Location = New System.Drawing.Point(12, 215)
        Me.txt_Username.Name = "txt_Username"
        Me.txt_Username.Size = New System.Drawing.Size(97, 20)
        Me.txt_Username.TabIndex = 0
        Me.txt_Username.Visible = False
        '
        'll_Username
        '
        Me.ll_Username.AutoSize = True
        Me.ll_Username.Location = New System.Drawing.Point(13, 201)
        Me.ll_Username.Name = "ll_Username"
        Me.ll_Username.Size = New System.Drawing.Size(78, 13)
        Me.ll_Username.TabIndex = 23
        Me.ll_Username.Text = "Benutzername:"
        Me.ll_Username.Visible = False
        '
        'll_LizenzAlsPartner
        '
        Me.ll_LizenzAlsPartner.Enabled = False
        Me.ll_LizenzAlsPartner.Location = New System.Drawing.Point(9, 273)
        Me.ll_LizenzAlsPartner.Name = "ll_LizenzAlsPartner"
        Me.ll_LizenzAlsPartner.Size = New System.Drawing.Size(100, 32)
        Me.ll_LizenzAlsPartner.TabIndex = 22
        Me.ll_LizenzAlsPartner.TabStop = True
        Me.ll_LizenzAlsPartner.Text = "Lizenz als Partner anfordern"
        Me.ll_LizenzAlsPartner.Visible = False
        '
        'rbtn_online
        '
        Me.rbtn_online.AutoSize = True
        Me.rbtn_online.Checked = True
        Me.rbtn_online.Location = New System.Drawing.Point(12, 117)
        Me.rbtn_online.Name = "rbtn_online"
        Me.rbtn_online.Size = New System.Drawing.Size(55, 17)
        Me.rbtn_online.TabIndex = 2
        Me.rbtn_online.TabStop = True
        Me.rbtn_online.Text = "Online"
        Me.rbtn_online.UseVisualStyleBackColor = True
        '
        'rbtn_telefon
        '
        Me.rbtn_telefon.AutoSize = True
        Me.rbtn_telefon.Location = New System.Drawing.Point(12, 140)
        Me.rbtn_telefon.Name = "rbtn_telefon"
        Me.rbtn_telefon.Size = New System.Drawing.Size(79, 17)
        Me.rbtn_telefon.TabIndex = 2
        Me.rbtn_telefon.Text = "per Telefon"
        Me.rbtn_telefon.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Lizenzfreischaltung"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'panel_online
        '
        Me.panel_online.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_online.Controls.Add(Me.Lable_Online)
        Me.panel_online.Controls.Add(Me.ProgBar_Online)
        Me.panel_online.Location = New System.Drawing.Point(244, 273)
        Me.panel_online.Name = "panel_online"
        Me.panel_online.Size = New System.Drawing.Size(63, 38)
        Me.panel_online.TabIndex = 21
        '
        'Lable_Online
        '
        Me.Lable_Online.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lable_Online.AutoSize = True
        Me.Lable_Online.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lable_Online.Location = New System.Drawing.Point(-109, -24)
        Me.Lable_Online.Name = "Lable_Online"
        Me.Lable_Online.Size = New System.Drawing.Size(243, 16)
        Me.Lable_Online.TabIndex = 0
        Me.Lable_Online.Text = "Prüfe Online-Lizenz-Server - Bitte warten"
        '
        'ProgBar_Online
        '
        Me.ProgBar_Online.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ProgBar_Online.Location = New System.Drawing.Point(-106, -1)
        Me.ProgBar_Online.Name = "ProgBar_Online"
        Me.ProgBar_Online.Size = New System.Drawing.Size(240, 19)
        Me.ProgBar_Online.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgBar_Online.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(143, 269)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Email"
        '
        'txt_Email
        '
        Me.txt_Email.Location = New System.Drawing.Point(144, 285)
        Me.txt_Email.Name = "txt_Email"
        Me.txt_Email.Size = New System.Drawing.Size(163, 20)
        Me.txt_Email.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(141, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Optionen"
        '
        'txt_Options
        '
        Me.txt_Options.Location = New System.Drawing.Point(144, 55)
        Me.txt_Options.Name = "txt_Options"
        Me.txt_Options.Size = New System.Drawing.Size(163, 20)
        Me.txt_Options.TabIndex = 1
        '
        'Picbox_ShowLicencePG
        '
        Me.Picbox_ShowLicencePG.Location = New System.Drawing.Point(512, 228)
        Me.Picbox_ShowLicencePG.Name = "Picbox_ShowLicencePG"
        Me.Picbox_ShowLicencePG.Size = New System.Drawing.Size(16, 19)
        Me.Picbox_ShowLicencePG.TabIndex = 22
        Me.Picbox_ShowLicencePG.TabStop = False
        '
        'pg_LicenceData
        '
        Me.pg_LicenceData.Location = New System.Drawing.Point(333, 269)
        Me.pg_LicenceData.Name = "pg_LicenceData"
        Me.pg_LicenceData.Size = New System.Drawing.Size(182, 42)
        Me.pg_LicenceData.TabIndex = 23
        Me.pg_LicenceData.Visible = False
        '
        'frm_LicenceGenerator2008
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(527, 316)
        Me.Controls.Add(Me.pg_LicenceData)
        Me.Controls.Add(Me.Picbox_ShowLicencePG)
        Me.Controls.Add(Me.panel_online)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btn_eintragen)
        Me.Controls.Add(Me.txt_code)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_ID)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_Email)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt_KVNR)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_city)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_ZIP)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_Street)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_company)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_Options)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_Name)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbx_Product)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_LicenceGenerator2008"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lizenzfreischaltung"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PicBox_ShowLicence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_online.ResumeLayout(False)
        Me.panel_online.PerformLayout()
        CType(Me.Picbox_ShowLicencePG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbx_Product As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Name As System.Windows.Forms.TextBox
    Friend WithEvents txt_company As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Street As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_ZIP As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_city As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_KVNR As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_ID As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_code As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_eintragen As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents rbtn_online As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_telefon As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents panel_online As System.Windows.Forms.Panel
    Friend WithEvents Lable_Online As System.Windows.Forms.Label
    Friend WithEvents ProgBar_Online As System.Windows.Forms.ProgressBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_Email As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_Options As System.Windows.Forms.TextBox
    Friend WithEvents ll_LizenzAlsPartner As System.Windows.Forms.LinkLabel
    Friend WithEvents txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_Username As System.Windows.Forms.TextBox
    Friend WithEvents ll_Username As System.Windows.Forms.Label
    Friend WithEvents PicBox_ShowLicence As System.Windows.Forms.PictureBox
    Friend WithEvents Picbox_ShowLicencePG As System.Windows.Forms.PictureBox
    Friend WithEvents pg_LicenceData As System.Windows.Forms.PropertyGrid
End Class
