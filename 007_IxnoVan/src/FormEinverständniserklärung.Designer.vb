<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEinverständniserklärung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEinverständniserklärung))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cbxeMail = New System.Windows.Forms.CheckBox
        Me.cbxTelefon = New System.Windows.Forms.CheckBox
        Me.cbxFax = New System.Windows.Forms.CheckBox
        Me.cbxPost = New System.Windows.Forms.CheckBox
        Me.lblText3 = New System.Windows.Forms.Label
        Me.lblBeruf = New System.Windows.Forms.Label
        Me.txtVorname = New System.Windows.Forms.TextBox
        Me.txtPLZ = New System.Windows.Forms.TextBox
        Me.txtOrt = New System.Windows.Forms.TextBox
        Me.txtBeruf = New System.Windows.Forms.TextBox
        Me.txtArbeitgeber = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtTelefon = New System.Windows.Forms.TextBox
        Me.txtStrasse = New System.Windows.Forms.TextBox
        Me.lblArbeitgeber = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblFax = New System.Windows.Forms.Label
        Me.lblTelefon = New System.Windows.Forms.Label
        Me.lblOrt = New System.Windows.Forms.Label
        Me.lblPLZ = New System.Windows.Forms.Label
        Me.lblStrasse = New System.Windows.Forms.Label
        Me.lblVorname = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblText1 = New System.Windows.Forms.Label
        Me.lblUeberschrift = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(2, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(612, 403)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.cbxeMail)
        Me.Panel2.Controls.Add(Me.cbxTelefon)
        Me.Panel2.Controls.Add(Me.cbxFax)
        Me.Panel2.Controls.Add(Me.cbxPost)
        Me.Panel2.Controls.Add(Me.lblText3)
        Me.Panel2.Controls.Add(Me.lblBeruf)
        Me.Panel2.Controls.Add(Me.txtVorname)
        Me.Panel2.Controls.Add(Me.txtPLZ)
        Me.Panel2.Controls.Add(Me.txtOrt)
        Me.Panel2.Controls.Add(Me.txtBeruf)
        Me.Panel2.Controls.Add(Me.txtArbeitgeber)
        Me.Panel2.Controls.Add(Me.txtEmail)
        Me.Panel2.Controls.Add(Me.txtFax)
        Me.Panel2.Controls.Add(Me.txtTelefon)
        Me.Panel2.Controls.Add(Me.txtStrasse)
        Me.Panel2.Controls.Add(Me.lblArbeitgeber)
        Me.Panel2.Controls.Add(Me.txtName)
        Me.Panel2.Controls.Add(Me.lblEmail)
        Me.Panel2.Controls.Add(Me.lblFax)
        Me.Panel2.Controls.Add(Me.lblTelefon)
        Me.Panel2.Controls.Add(Me.lblOrt)
        Me.Panel2.Controls.Add(Me.lblPLZ)
        Me.Panel2.Controls.Add(Me.lblStrasse)
        Me.Panel2.Controls.Add(Me.lblVorname)
        Me.Panel2.Controls.Add(Me.lblName)
        Me.Panel2.Controls.Add(Me.lblText1)
        Me.Panel2.Controls.Add(Me.lblUeberschrift)
        Me.Panel2.Location = New System.Drawing.Point(10, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(570, 567)
        Me.Panel2.TabIndex = 0
        '
        'cbxeMail
        '
        Me.cbxeMail.AutoSize = True
        Me.cbxeMail.Location = New System.Drawing.Point(58, 528)
        Me.cbxeMail.Name = "cbxeMail"
        Me.cbxeMail.Size = New System.Drawing.Size(51, 17)
        Me.cbxeMail.TabIndex = 13
        Me.cbxeMail.Text = "eMail"
        Me.cbxeMail.UseVisualStyleBackColor = True
        '
        'cbxTelefon
        '
        Me.cbxTelefon.AutoSize = True
        Me.cbxTelefon.Location = New System.Drawing.Point(58, 501)
        Me.cbxTelefon.Name = "cbxTelefon"
        Me.cbxTelefon.Size = New System.Drawing.Size(62, 17)
        Me.cbxTelefon.TabIndex = 13
        Me.cbxTelefon.Text = "Telefon"
        Me.cbxTelefon.UseVisualStyleBackColor = True
        '
        'cbxFax
        '
        Me.cbxFax.AutoSize = True
        Me.cbxFax.Location = New System.Drawing.Point(58, 476)
        Me.cbxFax.Name = "cbxFax"
        Me.cbxFax.Size = New System.Drawing.Size(61, 17)
        Me.cbxFax.TabIndex = 13
        Me.cbxFax.Text = "Telefax"
        Me.cbxFax.UseVisualStyleBackColor = True
        '
        'cbxPost
        '
        Me.cbxPost.AutoSize = True
        Me.cbxPost.Location = New System.Drawing.Point(58, 449)
        Me.cbxPost.Name = "cbxPost"
        Me.cbxPost.Size = New System.Drawing.Size(47, 17)
        Me.cbxPost.TabIndex = 13
        Me.cbxPost.Text = "Post"
        Me.cbxPost.UseVisualStyleBackColor = True
        '
        'lblText3
        '
        Me.lblText3.AutoSize = True
        Me.lblText3.Location = New System.Drawing.Point(55, 424)
        Me.lblText3.Name = "lblText3"
        Me.lblText3.Size = New System.Drawing.Size(171, 13)
        Me.lblText3.TabIndex = 12
        Me.lblText3.Text = "Bitte benachrichtigen Sie mich per:"
        '
        'lblBeruf
        '
        Me.lblBeruf.AutoSize = True
        Me.lblBeruf.Location = New System.Drawing.Point(70, 371)
        Me.lblBeruf.Name = "lblBeruf"
        Me.lblBeruf.Size = New System.Drawing.Size(35, 13)
        Me.lblBeruf.TabIndex = 11
        Me.lblBeruf.Text = "Beruf:"
        '
        'txtVorname
        '
        Me.txtVorname.Location = New System.Drawing.Point(349, 165)
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.Size = New System.Drawing.Size(174, 20)
        Me.txtVorname.TabIndex = 10
        '
        'txtPLZ
        '
        Me.txtPLZ.Location = New System.Drawing.Point(111, 223)
        Me.txtPLZ.Name = "txtPLZ"
        Me.txtPLZ.Size = New System.Drawing.Size(57, 20)
        Me.txtPLZ.TabIndex = 10
        '
        'txtOrt
        '
        Me.txtOrt.Location = New System.Drawing.Point(204, 223)
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Size = New System.Drawing.Size(174, 20)
        Me.txtOrt.TabIndex = 10
        '
        'txtBeruf
        '
        Me.txtBeruf.Location = New System.Drawing.Point(111, 368)
        Me.txtBeruf.Name = "txtBeruf"
        Me.txtBeruf.Size = New System.Drawing.Size(267, 20)
        Me.txtBeruf.TabIndex = 10
        '
        'txtArbeitgeber
        '
        Me.txtArbeitgeber.Location = New System.Drawing.Point(111, 339)
        Me.txtArbeitgeber.Name = "txtArbeitgeber"
        Me.txtArbeitgeber.Size = New System.Drawing.Size(267, 20)
        Me.txtArbeitgeber.TabIndex = 10
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(111, 310)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(267, 20)
        Me.txtEmail.TabIndex = 10
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(111, 281)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(267, 20)
        Me.txtFax.TabIndex = 10
        '
        'txtTelefon
        '
        Me.txtTelefon.Location = New System.Drawing.Point(111, 252)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(267, 20)
        Me.txtTelefon.TabIndex = 10
        '
        'txtStrasse
        '
        Me.txtStrasse.Location = New System.Drawing.Point(111, 194)
        Me.txtStrasse.Name = "txtStrasse"
        Me.txtStrasse.Size = New System.Drawing.Size(267, 20)
        Me.txtStrasse.TabIndex = 10
        '
        'lblArbeitgeber
        '
        Me.lblArbeitgeber.AutoSize = True
        Me.lblArbeitgeber.Location = New System.Drawing.Point(41, 342)
        Me.lblArbeitgeber.Name = "lblArbeitgeber"
        Me.lblArbeitgeber.Size = New System.Drawing.Size(64, 13)
        Me.lblArbeitgeber.TabIndex = 9
        Me.lblArbeitgeber.Text = "Arbeitgeber:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(111, 165)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(174, 20)
        Me.txtName.TabIndex = 10
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(70, 313)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(35, 13)
        Me.lblEmail.TabIndex = 9
        Me.lblEmail.Text = "eMail:"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(78, 284)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(27, 13)
        Me.lblFax.TabIndex = 8
        Me.lblFax.Text = "Fax:"
        '
        'lblTelefon
        '
        Me.lblTelefon.AutoSize = True
        Me.lblTelefon.Location = New System.Drawing.Point(59, 255)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Size = New System.Drawing.Size(46, 13)
        Me.lblTelefon.TabIndex = 7
        Me.lblTelefon.Text = "Telefon:"
        '
        'lblOrt
        '
        Me.lblOrt.AutoSize = True
        Me.lblOrt.Location = New System.Drawing.Point(174, 226)
        Me.lblOrt.Name = "lblOrt"
        Me.lblOrt.Size = New System.Drawing.Size(24, 13)
        Me.lblOrt.TabIndex = 6
        Me.lblOrt.Text = "Ort:"
        '
        'lblPLZ
        '
        Me.lblPLZ.AutoSize = True
        Me.lblPLZ.Location = New System.Drawing.Point(75, 226)
        Me.lblPLZ.Name = "lblPLZ"
        Me.lblPLZ.Size = New System.Drawing.Size(30, 13)
        Me.lblPLZ.TabIndex = 5
        Me.lblPLZ.Text = "PLZ:"
        '
        'lblStrasse
        '
        Me.lblStrasse.AutoSize = True
        Me.lblStrasse.Location = New System.Drawing.Point(64, 197)
        Me.lblStrasse.Name = "lblStrasse"
        Me.lblStrasse.Size = New System.Drawing.Size(41, 13)
        Me.lblStrasse.TabIndex = 4
        Me.lblStrasse.Text = "Straße:"
        '
        'lblVorname
        '
        Me.lblVorname.AutoSize = True
        Me.lblVorname.Location = New System.Drawing.Point(291, 168)
        Me.lblVorname.Name = "lblVorname"
        Me.lblVorname.Size = New System.Drawing.Size(52, 13)
        Me.lblVorname.TabIndex = 3
        Me.lblVorname.Text = "Vorname:"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(67, 168)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(38, 13)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "Name:"
        '
        'lblText1
        '
        Me.lblText1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText1.Location = New System.Drawing.Point(55, 102)
        Me.lblText1.Name = "lblText1"
        Me.lblText1.Size = New System.Drawing.Size(481, 41)
        Me.lblText1.TabIndex = 1
        Me.lblText1.Text = "Ja, ich möchte an weitere Untersuchungen erinnert werden und bitte um die Eintrag" & _
            "ung in Ihre Erinnerungskartei"
        '
        'lblUeberschrift
        '
        Me.lblUeberschrift.AutoSize = True
        Me.lblUeberschrift.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberschrift.Location = New System.Drawing.Point(160, 35)
        Me.lblUeberschrift.Name = "lblUeberschrift"
        Me.lblUeberschrift.Size = New System.Drawing.Size(267, 25)
        Me.lblUeberschrift.TabIndex = 0
        Me.lblUeberschrift.Text = "Einverständniserklärung"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(2, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FormEinverständniserklärung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 436)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormEinverständniserklärung"
        Me.Text = "Einverständniserklärung"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblUeberschrift As System.Windows.Forms.Label
    Friend WithEvents lblText1 As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lblTelefon As System.Windows.Forms.Label
    Friend WithEvents lblOrt As System.Windows.Forms.Label
    Friend WithEvents lblPLZ As System.Windows.Forms.Label
    Friend WithEvents lblStrasse As System.Windows.Forms.Label
    Friend WithEvents lblVorname As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtVorname As System.Windows.Forms.TextBox
    Friend WithEvents txtPLZ As System.Windows.Forms.TextBox
    Friend WithEvents txtOrt As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefon As System.Windows.Forms.TextBox
    Friend WithEvents txtStrasse As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblBeruf As System.Windows.Forms.Label
    Friend WithEvents txtBeruf As System.Windows.Forms.TextBox
    Friend WithEvents txtArbeitgeber As System.Windows.Forms.TextBox
    Friend WithEvents lblArbeitgeber As System.Windows.Forms.Label
    Friend WithEvents cbxeMail As System.Windows.Forms.CheckBox
    Friend WithEvents cbxTelefon As System.Windows.Forms.CheckBox
    Friend WithEvents cbxFax As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPost As System.Windows.Forms.CheckBox
    Friend WithEvents lblText3 As System.Windows.Forms.Label

End Class
