Partial Class FormRessourcenEingabe
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lbl_intervall As System.Windows.Forms.Label
    Friend WithEvents txt_intervall As System.Windows.Forms.TextBox
    Friend WithEvents btn_hintergrund As System.Windows.Forms.Button
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents rb_secondary As System.Windows.Forms.RadioButton
    Friend WithEvents rb_primary As System.Windows.Forms.RadioButton
    Friend WithEvents btn_farbe As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_speichern As System.Windows.Forms.Button
    Friend WithEvents btn_abbrechen As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents lbl_farbe As System.Windows.Forms.Label
    Friend WithEvents pnl_primary As System.Windows.Forms.Panel
    Friend WithEvents lbl_primary As System.Windows.Forms.Label
    Friend WithEvents clst_primary As System.Windows.Forms.CheckedListBox
    Friend WithEvents txt_anzahlPrimary As System.Windows.Forms.TextBox
    Friend WithEvents lbl_anzahlPrimary As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_intervall = New System.Windows.Forms.Label()
        Me.txt_intervall = New System.Windows.Forms.TextBox()
        Me.btn_hintergrund = New System.Windows.Forms.Button()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.rb_secondary = New System.Windows.Forms.RadioButton()
        Me.rb_primary = New System.Windows.Forms.RadioButton()
        Me.btn_farbe = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_speichern = New System.Windows.Forms.Button()
        Me.btn_abbrechen = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.lbl_farbe = New System.Windows.Forms.Label()
        Me.pnl_primary = New System.Windows.Forms.Panel()
        Me.txt_anzahlPrimary = New System.Windows.Forms.TextBox()
        Me.lbl_anzahlPrimary = New System.Windows.Forms.Label()
        Me.clst_primary = New System.Windows.Forms.CheckedListBox()
        Me.lbl_primary = New System.Windows.Forms.Label()
        Me.pnl_primary.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_intervall
        '
        Me.lbl_intervall.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_intervall.Location = New System.Drawing.Point(8, 88)
        Me.lbl_intervall.Name = "lbl_intervall"
        Me.lbl_intervall.Size = New System.Drawing.Size(104, 20)
        Me.lbl_intervall.TabIndex = 50
        Me.lbl_intervall.Text = "Zeitintervall in Min."
        Me.lbl_intervall.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_intervall
        '
        Me.txt_intervall.CausesValidation = False
        Me.txt_intervall.Location = New System.Drawing.Point(200, 88)
        Me.txt_intervall.Name = "txt_intervall"
        Me.txt_intervall.Size = New System.Drawing.Size(32, 20)
        Me.txt_intervall.TabIndex = 4
        Me.txt_intervall.Text = "123"
        '
        'btn_hintergrund
        '
        Me.btn_hintergrund.CausesValidation = False
        Me.btn_hintergrund.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_hintergrund.Location = New System.Drawing.Point(88, 64)
        Me.btn_hintergrund.Name = "btn_hintergrund"
        Me.btn_hintergrund.Size = New System.Drawing.Size(104, 24)
        Me.btn_hintergrund.TabIndex = 3
        Me.btn_hintergrund.Text = "Hintergrund"
        Me.btn_hintergrund.Visible = False
        '
        'txt_name
        '
        Me.txt_name.CausesValidation = False
        Me.txt_name.Location = New System.Drawing.Point(64, 8)
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(168, 20)
        Me.txt_name.TabIndex = 1
        '
        'rb_secondary
        '
        Me.rb_secondary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rb_secondary.Location = New System.Drawing.Point(128, 120)
        Me.rb_secondary.Name = "rb_secondary"
        Me.rb_secondary.Size = New System.Drawing.Size(104, 16)
        Me.rb_secondary.TabIndex = 7
        Me.rb_secondary.Text = "Sekundär"
        '
        'rb_primary
        '
        Me.rb_primary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rb_primary.Location = New System.Drawing.Point(8, 120)
        Me.rb_primary.Name = "rb_primary"
        Me.rb_primary.Size = New System.Drawing.Size(104, 16)
        Me.rb_primary.TabIndex = 6
        Me.rb_primary.Text = "Primär"
        '
        'btn_farbe
        '
        Me.btn_farbe.CausesValidation = False
        Me.btn_farbe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_farbe.Location = New System.Drawing.Point(8, 48)
        Me.btn_farbe.Name = "btn_farbe"
        Me.btn_farbe.Size = New System.Drawing.Size(104, 24)
        Me.btn_farbe.TabIndex = 2
        Me.btn_farbe.Text = "Farbe"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_speichern
        '
        Me.btn_speichern.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_speichern.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_speichern.Location = New System.Drawing.Point(8, 328)
        Me.btn_speichern.Name = "btn_speichern"
        Me.btn_speichern.Size = New System.Drawing.Size(104, 24)
        Me.btn_speichern.TabIndex = 9
        Me.btn_speichern.Text = "Speichern"
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_abbrechen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_abbrechen.Location = New System.Drawing.Point(128, 328)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(104, 24)
        Me.btn_abbrechen.TabIndex = 10
        Me.btn_abbrechen.Text = "Abbrechen"
        '
        'lbl_farbe
        '
        Me.lbl_farbe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_farbe.Location = New System.Drawing.Point(128, 48)
        Me.lbl_farbe.Name = "lbl_farbe"
        Me.lbl_farbe.Size = New System.Drawing.Size(104, 24)
        Me.lbl_farbe.TabIndex = 51
        Me.lbl_farbe.Text = "Farbe"
        Me.lbl_farbe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl_primary
        '
        Me.pnl_primary.Controls.Add(Me.txt_anzahlPrimary)
        Me.pnl_primary.Controls.Add(Me.lbl_anzahlPrimary)
        Me.pnl_primary.Controls.Add(Me.clst_primary)
        Me.pnl_primary.Controls.Add(Me.lbl_primary)
        Me.pnl_primary.Location = New System.Drawing.Point(0, 144)
        Me.pnl_primary.Name = "pnl_primary"
        Me.pnl_primary.Size = New System.Drawing.Size(240, 176)
        Me.pnl_primary.TabIndex = 52
        '
        'txt_anzahlPrimary
        '
        Me.txt_anzahlPrimary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_anzahlPrimary.Location = New System.Drawing.Point(210, 8)
        Me.txt_anzahlPrimary.Name = "txt_anzahlPrimary"
        Me.txt_anzahlPrimary.Size = New System.Drawing.Size(24, 20)
        Me.txt_anzahlPrimary.TabIndex = 47
        Me.txt_anzahlPrimary.Text = "1"
        '
        'lbl_anzahlPrimary
        '
        Me.lbl_anzahlPrimary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_anzahlPrimary.Location = New System.Drawing.Point(8, 8)
        Me.lbl_anzahlPrimary.Name = "lbl_anzahlPrimary"
        Me.lbl_anzahlPrimary.Size = New System.Drawing.Size(168, 20)
        Me.lbl_anzahlPrimary.TabIndex = 48
        Me.lbl_anzahlPrimary.Text = "Anzahl Primärer Ressourcen"
        '
        'clst_primary
        '
        Me.clst_primary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clst_primary.CheckOnClick = True
        Me.clst_primary.Location = New System.Drawing.Point(8, 52)
        Me.clst_primary.Name = "clst_primary"
        Me.clst_primary.Size = New System.Drawing.Size(226, 109)
        Me.clst_primary.TabIndex = 46
        '
        'lbl_primary
        '
        Me.lbl_primary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_primary.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_primary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_primary.Location = New System.Drawing.Point(8, 36)
        Me.lbl_primary.Name = "lbl_primary"
        Me.lbl_primary.Size = New System.Drawing.Size(226, 16)
        Me.lbl_primary.TabIndex = 45
        Me.lbl_primary.Text = "Primäre Res."
        Me.lbl_primary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormRessourcenEingabe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(240, 360)
        Me.Controls.Add(Me.pnl_primary)
        Me.Controls.Add(Me.lbl_farbe)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_speichern)
        Me.Controls.Add(Me.lbl_intervall)
        Me.Controls.Add(Me.txt_intervall)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.btn_hintergrund)
        Me.Controls.Add(Me.rb_secondary)
        Me.Controls.Add(Me.rb_primary)
        Me.Controls.Add(Me.btn_farbe)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormRessourcenEingabe"
        Me.ShowInTaskbar = False
        Me.Text = "Ressource Eingabe"
        Me.pnl_primary.ResumeLayout(False)
        Me.pnl_primary.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
