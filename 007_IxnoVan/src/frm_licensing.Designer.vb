Partial Class frm_licensing
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtStreet As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents numberClientsMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtKvNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtIdHash As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_register As System.Windows.Forms.Button
    Friend WithEvents txtAccess As System.Windows.Forms.TextBox
    Friend WithEvents comboProduct As System.Windows.Forms.ComboBox
    Friend WithEvents customerPanel As System.Windows.Forms.Panel
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_clients As System.Windows.Forms.Button
    Friend WithEvents lbl_product As System.Windows.Forms.Label
    Friend WithEvents lbl_ort As System.Windows.Forms.Label
    Friend WithEvents lbl_kvnr As System.Windows.Forms.Label
    Friend WithEvents lbl_firma As System.Windows.Forms.Label
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents lbl_anzahl As System.Windows.Forms.Label
    Friend WithEvents lbl_key As System.Windows.Forms.Label
    Friend WithEvents lbl_produktid As System.Windows.Forms.Label
    Friend WithEvents lbl_meldung As System.Windows.Forms.Label
    Friend WithEvents lbl_text As System.Windows.Forms.Label
    Friend WithEvents lbl_strasse As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.comboProduct = New System.Windows.Forms.ComboBox()
        Me.lbl_product = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.customerPanel = New System.Windows.Forms.Panel()
        Me.lbl_ort = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtKvNumber = New System.Windows.Forms.TextBox()
        Me.lbl_kvnr = New System.Windows.Forms.Label()
        Me.lbl_firma = New System.Windows.Forms.Label()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.txtStreet = New System.Windows.Forms.TextBox()
        Me.lbl_strasse = New System.Windows.Forms.Label()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.numberClientsMax = New System.Windows.Forms.NumericUpDown()
        Me.lbl_anzahl = New System.Windows.Forms.Label()
        Me.txtIdHash = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_register = New System.Windows.Forms.Button()
        Me.lbl_key = New System.Windows.Forms.Label()
        Me.txtAccess = New System.Windows.Forms.TextBox()
        Me.lbl_produktid = New System.Windows.Forms.Label()
        Me.lbl_meldung = New System.Windows.Forms.Label()
        Me.lbl_text = New System.Windows.Forms.Label()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_clients = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.customerPanel.SuspendLayout()
        CType(Me.numberClientsMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'comboProduct
        '
        Me.comboProduct.Enabled = False
        Me.comboProduct.Items.AddRange(New Object() {PRODUCT})
        Me.comboProduct.Location = New System.Drawing.Point(16, 24)
        Me.comboProduct.Name = "comboProduct"
        Me.comboProduct.Size = New System.Drawing.Size(168, 21)
        Me.comboProduct.TabIndex = 3
        Me.comboProduct.Text = PRODUCT
        '
        'lbl_product
        '
        Me.lbl_product.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_product.Location = New System.Drawing.Point(16, 8)
        Me.lbl_product.Name = "lbl_product"
        Me.lbl_product.Size = New System.Drawing.Size(168, 16)
        Me.lbl_product.TabIndex = 4
        Me.lbl_product.Text = "Produkt:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.customerPanel)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 232)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kunden-Information"
        '
        'customerPanel
        '
        Me.customerPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.customerPanel.Controls.Add(Me.lbl_ort)
        Me.customerPanel.Controls.Add(Me.txtCity)
        Me.customerPanel.Controls.Add(Me.txtKvNumber)
        Me.customerPanel.Controls.Add(Me.lbl_kvnr)
        Me.customerPanel.Controls.Add(Me.lbl_firma)
        Me.customerPanel.Controls.Add(Me.txtCompany)
        Me.customerPanel.Controls.Add(Me.txtName)
        Me.customerPanel.Controls.Add(Me.lbl_name)
        Me.customerPanel.Controls.Add(Me.txtStreet)
        Me.customerPanel.Controls.Add(Me.lbl_strasse)
        Me.customerPanel.Controls.Add(Me.txtZip)
        Me.customerPanel.Location = New System.Drawing.Point(8, 16)
        Me.customerPanel.Name = "customerPanel"
        Me.customerPanel.Size = New System.Drawing.Size(168, 208)
        Me.customerPanel.TabIndex = 24
        '
        'lbl_ort
        '
        Me.lbl_ort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ort.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_ort.Location = New System.Drawing.Point(0, 120)
        Me.lbl_ort.Name = "lbl_ort"
        Me.lbl_ort.Size = New System.Drawing.Size(168, 16)
        Me.lbl_ort.TabIndex = 20
        Me.lbl_ort.Text = "PLZ/Ort:"
        '
        'txtCity
        '
        Me.txtCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCity.Location = New System.Drawing.Point(48, 136)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(120, 20)
        Me.txtCity.TabIndex = 21
        '
        'txtKvNumber
        '
        Me.txtKvNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKvNumber.Location = New System.Drawing.Point(0, 176)
        Me.txtKvNumber.Name = "txtKvNumber"
        Me.txtKvNumber.Size = New System.Drawing.Size(168, 20)
        Me.txtKvNumber.TabIndex = 22
        '
        'lbl_kvnr
        '
        Me.lbl_kvnr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_kvnr.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_kvnr.Location = New System.Drawing.Point(0, 160)
        Me.lbl_kvnr.Name = "lbl_kvnr"
        Me.lbl_kvnr.Size = New System.Drawing.Size(168, 16)
        Me.lbl_kvnr.TabIndex = 23
        Me.lbl_kvnr.Text = "KV-Nummer:"
        '
        'lbl_firma
        '
        Me.lbl_firma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_firma.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_firma.Location = New System.Drawing.Point(0, 40)
        Me.lbl_firma.Name = "lbl_firma"
        Me.lbl_firma.Size = New System.Drawing.Size(168, 16)
        Me.lbl_firma.TabIndex = 14
        Me.lbl_firma.Text = "Firma:"
        '
        'txtCompany
        '
        Me.txtCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompany.Location = New System.Drawing.Point(0, 56)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(168, 20)
        Me.txtCompany.TabIndex = 15
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(0, 16)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(168, 20)
        Me.txtName.TabIndex = 13
        '
        'lbl_name
        '
        Me.lbl_name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_name.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_name.Location = New System.Drawing.Point(0, 0)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(168, 16)
        Me.lbl_name.TabIndex = 16
        Me.lbl_name.Text = "Name:"
        '
        'txtStreet
        '
        Me.txtStreet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStreet.Location = New System.Drawing.Point(0, 96)
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Size = New System.Drawing.Size(168, 20)
        Me.txtStreet.TabIndex = 17
        '
        'lbl_strasse
        '
        Me.lbl_strasse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_strasse.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_strasse.Location = New System.Drawing.Point(0, 80)
        Me.lbl_strasse.Name = "lbl_strasse"
        Me.lbl_strasse.Size = New System.Drawing.Size(168, 16)
        Me.lbl_strasse.TabIndex = 18
        Me.lbl_strasse.Text = "Adresse:"
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(0, 136)
        Me.txtZip.MaxLength = 5
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(40, 20)
        Me.txtZip.TabIndex = 19
        '
        'numberClientsMax
        '
        Me.numberClientsMax.Location = New System.Drawing.Point(128, 292)
        Me.numberClientsMax.Name = "numberClientsMax"
        Me.numberClientsMax.Size = New System.Drawing.Size(64, 20)
        Me.numberClientsMax.TabIndex = 6
        Me.numberClientsMax.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lbl_anzahl
        '
        Me.lbl_anzahl.Location = New System.Drawing.Point(8, 296)
        Me.lbl_anzahl.Name = "lbl_anzahl"
        Me.lbl_anzahl.Size = New System.Drawing.Size(120, 16)
        Me.lbl_anzahl.TabIndex = 7
        Me.lbl_anzahl.Text = "Anzahl Clients:"
        '
        'txtIdHash
        '
        Me.txtIdHash.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIdHash.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdHash.Enabled = False
        Me.txtIdHash.Location = New System.Drawing.Point(8, 32)
        Me.txtIdHash.Name = "txtIdHash"
        Me.txtIdHash.Size = New System.Drawing.Size(160, 20)
        Me.txtIdHash.TabIndex = 13
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_register)
        Me.GroupBox2.Controls.Add(Me.lbl_key)
        Me.GroupBox2.Controls.Add(Me.txtAccess)
        Me.GroupBox2.Controls.Add(Me.lbl_produktid)
        Me.GroupBox2.Controls.Add(Me.txtIdHash)
        Me.GroupBox2.Location = New System.Drawing.Point(216, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(176, 144)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Registrierung"
        '
        'btn_register
        '
        Me.btn_register.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_register.Location = New System.Drawing.Point(32, 104)
        Me.btn_register.Name = "btn_register"
        Me.btn_register.Size = New System.Drawing.Size(104, 24)
        Me.btn_register.TabIndex = 17
        Me.btn_register.Text = "Registrieren"
        '
        'lbl_key
        '
        Me.lbl_key.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_key.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_key.Location = New System.Drawing.Point(8, 56)
        Me.lbl_key.Name = "lbl_key"
        Me.lbl_key.Size = New System.Drawing.Size(160, 16)
        Me.lbl_key.TabIndex = 16
        Me.lbl_key.Text = "Freigabe-Key:"
        '
        'txtAccess
        '
        Me.txtAccess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAccess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAccess.Location = New System.Drawing.Point(8, 72)
        Me.txtAccess.MaxLength = 16
        Me.txtAccess.Name = "txtAccess"
        Me.txtAccess.Size = New System.Drawing.Size(160, 20)
        Me.txtAccess.TabIndex = 15
        '
        'lbl_produktid
        '
        Me.lbl_produktid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_produktid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_produktid.Location = New System.Drawing.Point(8, 16)
        Me.lbl_produktid.Name = "lbl_produktid"
        Me.lbl_produktid.Size = New System.Drawing.Size(160, 16)
        Me.lbl_produktid.TabIndex = 14
        Me.lbl_produktid.Text = "Produkt-ID:"
        '
        'lbl_meldung
        '
        Me.lbl_meldung.Location = New System.Drawing.Point(216, 168)
        Me.lbl_meldung.Name = "lbl_meldung"
        Me.lbl_meldung.Size = New System.Drawing.Size(176, 16)
        Me.lbl_meldung.TabIndex = 15
        '
        'lbl_text
        '
        Me.lbl_text.Location = New System.Drawing.Point(216, 192)
        Me.lbl_text.Name = "lbl_text"
        Me.lbl_text.Size = New System.Drawing.Size(176, 88)
        Me.lbl_text.TabIndex = 16
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_cancel.Location = New System.Drawing.Point(248, 320)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(104, 24)
        Me.btn_cancel.TabIndex = 17
        Me.btn_cancel.Text = "Schließen"
        '
        'btn_clients
        '
        Me.btn_clients.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_clients.Location = New System.Drawing.Point(8, 320)
        Me.btn_clients.Name = "btn_clients"
        Me.btn_clients.Size = New System.Drawing.Size(184, 24)
        Me.btn_clients.TabIndex = 18
        Me.btn_clients.Text = "Clients verwalten"
        '
        'frm_licensing
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(402, 351)
        Me.Controls.Add(Me.btn_clients)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.lbl_text)
        Me.Controls.Add(Me.lbl_meldung)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lbl_anzahl)
        Me.Controls.Add(Me.numberClientsMax)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbl_product)
        Me.Controls.Add(Me.comboProduct)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frm_licensing"
        Me.Text = "Produkt-Lizensierung"
        Me.GroupBox1.ResumeLayout(False)
        Me.customerPanel.ResumeLayout(False)
        Me.customerPanel.PerformLayout()
        CType(Me.numberClientsMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
