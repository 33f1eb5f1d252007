<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormListen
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
        Me.lbx_Liste = New System.Windows.Forms.ListBox
        Me.lbl_Text = New System.Windows.Forms.Label
        Me.txt_Text = New System.Windows.Forms.TextBox
        Me.lbl_Dauer = New System.Windows.Forms.Label
        Me.num_Dauer = New System.Windows.Forms.NumericUpDown
        Me.lbl_Farbe = New System.Windows.Forms.Label
        Me.btn_Farbe = New System.Windows.Forms.Button
        Me.btn_KeineFarbe = New System.Windows.Forms.Button
        Me.btn_Neu = New System.Windows.Forms.Button
        Me.btn_Aendern = New System.Windows.Forms.Button
        Me.btn_Loeschen = New System.Windows.Forms.Button
        Me.btn_Hoch = New System.Windows.Forms.Button
        Me.btn_Runter = New System.Windows.Forms.Button
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_abbrechen = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        CType(Me.num_Dauer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbx_Liste
        '
        Me.lbx_Liste.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lbx_Liste.ItemHeight = 18
        Me.lbx_Liste.Location = New System.Drawing.Point(12, 12)
        Me.lbx_Liste.Name = "lbx_Liste"
        Me.lbx_Liste.Size = New System.Drawing.Size(300, 238)
        Me.lbx_Liste.TabIndex = 0
        '
        'lbl_Text
        '
        Me.lbl_Text.AutoSize = True
        Me.lbl_Text.Location = New System.Drawing.Point(12, 262)
        Me.lbl_Text.Name = "lbl_Text"
        Me.lbl_Text.Size = New System.Drawing.Size(28, 13)
        Me.lbl_Text.TabIndex = 1
        Me.lbl_Text.Text = "Text"
        '
        'txt_Text
        '
        Me.txt_Text.Location = New System.Drawing.Point(80, 259)
        Me.txt_Text.Name = "txt_Text"
        Me.txt_Text.Size = New System.Drawing.Size(232, 20)
        Me.txt_Text.TabIndex = 2
        '
        'lbl_Dauer
        '
        Me.lbl_Dauer.AutoSize = True
        Me.lbl_Dauer.Location = New System.Drawing.Point(12, 288)
        Me.lbl_Dauer.Name = "lbl_Dauer"
        Me.lbl_Dauer.Size = New System.Drawing.Size(62, 13)
        Me.lbl_Dauer.TabIndex = 3
        Me.lbl_Dauer.Text = "Dauer (min)"
        '
        'num_Dauer
        '
        Me.num_Dauer.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.num_Dauer.Location = New System.Drawing.Point(80, 285)
        Me.num_Dauer.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.num_Dauer.Name = "num_Dauer"
        Me.num_Dauer.Size = New System.Drawing.Size(70, 20)
        Me.num_Dauer.TabIndex = 4
        '
        'lbl_Farbe
        '
        Me.lbl_Farbe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Farbe.Location = New System.Drawing.Point(80, 311)
        Me.lbl_Farbe.Name = "lbl_Farbe"
        Me.lbl_Farbe.Size = New System.Drawing.Size(24, 22)
        Me.lbl_Farbe.TabIndex = 5
        '
        'btn_Farbe
        '
        Me.btn_Farbe.Location = New System.Drawing.Point(110, 310)
        Me.btn_Farbe.Name = "btn_Farbe"
        Me.btn_Farbe.Size = New System.Drawing.Size(96, 24)
        Me.btn_Farbe.TabIndex = 6
        Me.btn_Farbe.Text = "Farbe..."
        Me.btn_Farbe.UseVisualStyleBackColor = True
        '
        'btn_KeineFarbe
        '
        Me.btn_KeineFarbe.Location = New System.Drawing.Point(212, 310)
        Me.btn_KeineFarbe.Name = "btn_KeineFarbe"
        Me.btn_KeineFarbe.Size = New System.Drawing.Size(100, 24)
        Me.btn_KeineFarbe.TabIndex = 7
        Me.btn_KeineFarbe.Text = "Keine Farbe"
        Me.btn_KeineFarbe.UseVisualStyleBackColor = True
        '
        'btn_Neu
        '
        Me.btn_Neu.Location = New System.Drawing.Point(324, 12)
        Me.btn_Neu.Name = "btn_Neu"
        Me.btn_Neu.Size = New System.Drawing.Size(100, 24)
        Me.btn_Neu.TabIndex = 8
        Me.btn_Neu.Text = "Hinzufügen"
        Me.btn_Neu.UseVisualStyleBackColor = True
        '
        'btn_Aendern
        '
        Me.btn_Aendern.Location = New System.Drawing.Point(324, 42)
        Me.btn_Aendern.Name = "btn_Aendern"
        Me.btn_Aendern.Size = New System.Drawing.Size(100, 24)
        Me.btn_Aendern.TabIndex = 9
        Me.btn_Aendern.Text = "Ändern"
        Me.btn_Aendern.UseVisualStyleBackColor = True
        '
        'btn_Loeschen
        '
        Me.btn_Loeschen.Location = New System.Drawing.Point(324, 72)
        Me.btn_Loeschen.Name = "btn_Loeschen"
        Me.btn_Loeschen.Size = New System.Drawing.Size(100, 24)
        Me.btn_Loeschen.TabIndex = 10
        Me.btn_Loeschen.Text = "Löschen"
        Me.btn_Loeschen.UseVisualStyleBackColor = True
        '
        'btn_Hoch
        '
        Me.btn_Hoch.Location = New System.Drawing.Point(324, 112)
        Me.btn_Hoch.Name = "btn_Hoch"
        Me.btn_Hoch.Size = New System.Drawing.Size(100, 24)
        Me.btn_Hoch.TabIndex = 11
        Me.btn_Hoch.Text = "Nach oben"
        Me.btn_Hoch.UseVisualStyleBackColor = True
        '
        'btn_Runter
        '
        Me.btn_Runter.Location = New System.Drawing.Point(324, 142)
        Me.btn_Runter.Name = "btn_Runter"
        Me.btn_Runter.Size = New System.Drawing.Size(100, 24)
        Me.btn_Runter.TabIndex = 12
        Me.btn_Runter.Text = "Nach unten"
        Me.btn_Runter.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(246, 350)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(86, 24)
        Me.btn_ok.TabIndex = 13
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_abbrechen.Location = New System.Drawing.Point(338, 350)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(86, 24)
        Me.btn_abbrechen.TabIndex = 14
        Me.btn_abbrechen.Text = "Abbrechen"
        Me.btn_abbrechen.UseVisualStyleBackColor = True
        '
        'FormListen
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_abbrechen
        Me.ClientSize = New System.Drawing.Size(436, 386)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_Runter)
        Me.Controls.Add(Me.btn_Hoch)
        Me.Controls.Add(Me.btn_Loeschen)
        Me.Controls.Add(Me.btn_Aendern)
        Me.Controls.Add(Me.btn_Neu)
        Me.Controls.Add(Me.btn_KeineFarbe)
        Me.Controls.Add(Me.btn_Farbe)
        Me.Controls.Add(Me.lbl_Farbe)
        Me.Controls.Add(Me.num_Dauer)
        Me.Controls.Add(Me.lbl_Dauer)
        Me.Controls.Add(Me.txt_Text)
        Me.Controls.Add(Me.lbl_Text)
        Me.Controls.Add(Me.lbx_Liste)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormListen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Eingabeliste"
        CType(Me.num_Dauer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbx_Liste As System.Windows.Forms.ListBox
    Friend WithEvents lbl_Text As System.Windows.Forms.Label
    Friend WithEvents txt_Text As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Dauer As System.Windows.Forms.Label
    Friend WithEvents num_Dauer As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Farbe As System.Windows.Forms.Label
    Friend WithEvents btn_Farbe As System.Windows.Forms.Button
    Friend WithEvents btn_KeineFarbe As System.Windows.Forms.Button
    Friend WithEvents btn_Neu As System.Windows.Forms.Button
    Friend WithEvents btn_Aendern As System.Windows.Forms.Button
    Friend WithEvents btn_Loeschen As System.Windows.Forms.Button
    Friend WithEvents btn_Hoch As System.Windows.Forms.Button
    Friend WithEvents btn_Runter As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_abbrechen As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
