Partial Class FormRessourcen

    'Das Formular überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents btn_abbrechen As System.Windows.Forms.Button
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_pos As System.Windows.Forms.Label
    Friend WithEvents btn_first As System.Windows.Forms.Button
    Friend WithEvents btn_back As System.Windows.Forms.Button
    Friend WithEvents btn_for As System.Windows.Forms.Button
    Friend WithEvents btn_last As System.Windows.Forms.Button
    Friend WithEvents btn_neu As System.Windows.Forms.Button
    Friend WithEvents btn_aendern As System.Windows.Forms.Button
    Friend WithEvents btn_loeschen As System.Windows.Forms.Button
    Friend WithEvents rb_primary As System.Windows.Forms.RadioButton
    Friend WithEvents rb_secondary As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_farbe As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btn_abbrechen = New System.Windows.Forms.Button()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_pos = New System.Windows.Forms.Label()
        Me.btn_first = New System.Windows.Forms.Button()
        Me.btn_back = New System.Windows.Forms.Button()
        Me.btn_for = New System.Windows.Forms.Button()
        Me.btn_last = New System.Windows.Forms.Button()
        Me.btn_neu = New System.Windows.Forms.Button()
        Me.btn_aendern = New System.Windows.Forms.Button()
        Me.btn_loeschen = New System.Windows.Forms.Button()
        Me.rb_primary = New System.Windows.Forms.RadioButton()
        Me.rb_secondary = New System.Windows.Forms.RadioButton()
        Me.lbl_farbe = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_abbrechen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_abbrechen.Location = New System.Drawing.Point(304, 136)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(88, 24)
        Me.btn_abbrechen.TabIndex = 6
        Me.btn_abbrechen.Text = "Schliessen"
        '
        'txt_name
        '
        Me.txt_name.CausesValidation = False
        Me.txt_name.Enabled = False
        Me.txt_name.Location = New System.Drawing.Point(8, 72)
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(168, 20)
        Me.txt_name.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Name:"
        '
        'lbl_pos
        '
        Me.lbl_pos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_pos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_pos.Location = New System.Drawing.Point(88, 8)
        Me.lbl_pos.Name = "lbl_pos"
        Me.lbl_pos.Size = New System.Drawing.Size(72, 24)
        Me.lbl_pos.TabIndex = 20
        Me.lbl_pos.Text = "Label4"
        Me.lbl_pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_first
        '
        Me.btn_first.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_first.Location = New System.Drawing.Point(8, 8)
        Me.btn_first.Name = "btn_first"
        Me.btn_first.Size = New System.Drawing.Size(32, 24)
        Me.btn_first.TabIndex = 21
        Me.btn_first.Text = "| <"
        '
        'btn_back
        '
        Me.btn_back.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_back.Location = New System.Drawing.Point(48, 8)
        Me.btn_back.Name = "btn_back"
        Me.btn_back.Size = New System.Drawing.Size(32, 24)
        Me.btn_back.TabIndex = 22
        Me.btn_back.Text = "<"
        '
        'btn_for
        '
        Me.btn_for.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_for.Location = New System.Drawing.Point(168, 8)
        Me.btn_for.Name = "btn_for"
        Me.btn_for.Size = New System.Drawing.Size(32, 24)
        Me.btn_for.TabIndex = 23
        Me.btn_for.Text = ">"
        '
        'btn_last
        '
        Me.btn_last.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_last.Location = New System.Drawing.Point(208, 8)
        Me.btn_last.Name = "btn_last"
        Me.btn_last.Size = New System.Drawing.Size(32, 24)
        Me.btn_last.TabIndex = 24
        Me.btn_last.Text = "> |"
        '
        'btn_neu
        '
        Me.btn_neu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_neu.Location = New System.Drawing.Point(304, 8)
        Me.btn_neu.Name = "btn_neu"
        Me.btn_neu.Size = New System.Drawing.Size(88, 24)
        Me.btn_neu.TabIndex = 28
        Me.btn_neu.Text = "Neu"
        '
        'btn_aendern
        '
        Me.btn_aendern.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_aendern.Location = New System.Drawing.Point(304, 40)
        Me.btn_aendern.Name = "btn_aendern"
        Me.btn_aendern.Size = New System.Drawing.Size(88, 24)
        Me.btn_aendern.TabIndex = 29
        Me.btn_aendern.Text = "Ändern"
        '
        'btn_loeschen
        '
        Me.btn_loeschen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_loeschen.Location = New System.Drawing.Point(304, 72)
        Me.btn_loeschen.Name = "btn_loeschen"
        Me.btn_loeschen.Size = New System.Drawing.Size(88, 24)
        Me.btn_loeschen.TabIndex = 30
        Me.btn_loeschen.Text = "Löschen"
        '
        'rb_primary
        '
        Me.rb_primary.Enabled = False
        Me.rb_primary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rb_primary.Location = New System.Drawing.Point(192, 72)
        Me.rb_primary.Name = "rb_primary"
        Me.rb_primary.Size = New System.Drawing.Size(104, 16)
        Me.rb_primary.TabIndex = 32
        Me.rb_primary.Text = "Primär"
        '
        'rb_secondary
        '
        Me.rb_secondary.Enabled = False
        Me.rb_secondary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rb_secondary.Location = New System.Drawing.Point(192, 104)
        Me.rb_secondary.Name = "rb_secondary"
        Me.rb_secondary.Size = New System.Drawing.Size(104, 16)
        Me.rb_secondary.TabIndex = 33
        Me.rb_secondary.Text = "Sekundär"
        '
        'lbl_farbe
        '
        Me.lbl_farbe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_farbe.Location = New System.Drawing.Point(8, 104)
        Me.lbl_farbe.Name = "lbl_farbe"
        Me.lbl_farbe.Size = New System.Drawing.Size(168, 32)
        Me.lbl_farbe.TabIndex = 34
        Me.lbl_farbe.Text = "Farbe"
        Me.lbl_farbe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormRessourcen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 167)
        Me.Controls.Add(Me.lbl_farbe)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.rb_secondary)
        Me.Controls.Add(Me.rb_primary)
        Me.Controls.Add(Me.btn_loeschen)
        Me.Controls.Add(Me.btn_aendern)
        Me.Controls.Add(Me.btn_neu)
        Me.Controls.Add(Me.btn_last)
        Me.Controls.Add(Me.btn_for)
        Me.Controls.Add(Me.btn_back)
        Me.Controls.Add(Me.btn_first)
        Me.Controls.Add(Me.lbl_pos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormRessourcen"
        Me.ShowInTaskbar = False
        Me.Text = "Ressourcen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
