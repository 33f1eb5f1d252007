<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKategorien
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btn_loeschen As System.Windows.Forms.Button
    Friend WithEvents btn_aendern As System.Windows.Forms.Button
    Friend WithEvents btn_last As System.Windows.Forms.Button
    Friend WithEvents btn_for As System.Windows.Forms.Button
    Friend WithEvents btn_neu As System.Windows.Forms.Button
    Friend WithEvents btn_back As System.Windows.Forms.Button
    Friend WithEvents btn_first As System.Windows.Forms.Button
    Friend WithEvents lbl_pos As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents btn_abbrechen As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_loeschen = New System.Windows.Forms.Button
        Me.btn_aendern = New System.Windows.Forms.Button
        Me.btn_last = New System.Windows.Forms.Button
        Me.btn_for = New System.Windows.Forms.Button
        Me.btn_neu = New System.Windows.Forms.Button
        Me.btn_back = New System.Windows.Forms.Button
        Me.btn_first = New System.Windows.Forms.Button
        Me.lbl_pos = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_name = New System.Windows.Forms.TextBox
        Me.btn_abbrechen = New System.Windows.Forms.Button
        Me.btn_ok = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn_loeschen
        '
        Me.btn_loeschen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_loeschen.Location = New System.Drawing.Point(256, 72)
        Me.btn_loeschen.Name = "btn_loeschen"
        Me.btn_loeschen.Size = New System.Drawing.Size(88, 24)
        Me.btn_loeschen.TabIndex = 50
        Me.btn_loeschen.Text = "Löschen"
        '
        'btn_aendern
        '
        Me.btn_aendern.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_aendern.Location = New System.Drawing.Point(256, 40)
        Me.btn_aendern.Name = "btn_aendern"
        Me.btn_aendern.Size = New System.Drawing.Size(88, 24)
        Me.btn_aendern.TabIndex = 49
        Me.btn_aendern.Text = "Ändern"
        '
        'btn_last
        '
        Me.btn_last.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_last.Location = New System.Drawing.Point(208, 8)
        Me.btn_last.Name = "btn_last"
        Me.btn_last.Size = New System.Drawing.Size(32, 24)
        Me.btn_last.TabIndex = 44
        Me.btn_last.Text = "> |"
        '
        'btn_for
        '
        Me.btn_for.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_for.Location = New System.Drawing.Point(168, 8)
        Me.btn_for.Name = "btn_for"
        Me.btn_for.Size = New System.Drawing.Size(32, 24)
        Me.btn_for.TabIndex = 43
        Me.btn_for.Text = ">"
        '
        'btn_neu
        '
        Me.btn_neu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_neu.Location = New System.Drawing.Point(256, 8)
        Me.btn_neu.Name = "btn_neu"
        Me.btn_neu.Size = New System.Drawing.Size(88, 24)
        Me.btn_neu.TabIndex = 48
        Me.btn_neu.Text = "Neu"
        '
        'btn_back
        '
        Me.btn_back.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_back.Location = New System.Drawing.Point(48, 8)
        Me.btn_back.Name = "btn_back"
        Me.btn_back.Size = New System.Drawing.Size(32, 24)
        Me.btn_back.TabIndex = 42
        Me.btn_back.Text = "<"
        '
        'btn_first
        '
        Me.btn_first.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_first.Location = New System.Drawing.Point(8, 8)
        Me.btn_first.Name = "btn_first"
        Me.btn_first.Size = New System.Drawing.Size(32, 24)
        Me.btn_first.TabIndex = 41
        Me.btn_first.Text = "| <"
        '
        'lbl_pos
        '
        Me.lbl_pos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_pos.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_pos.Location = New System.Drawing.Point(88, 8)
        Me.lbl_pos.Name = "lbl_pos"
        Me.lbl_pos.Size = New System.Drawing.Size(72, 24)
        Me.lbl_pos.TabIndex = 40
        Me.lbl_pos.Text = "Label4"
        Me.lbl_pos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Name:"
        '
        'txt_name
        '
        Me.txt_name.Location = New System.Drawing.Point(8, 72)
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(232, 20)
        Me.txt_name.TabIndex = 33
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_abbrechen.Location = New System.Drawing.Point(256, 128)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(88, 24)
        Me.btn_abbrechen.TabIndex = 32
        Me.btn_abbrechen.Text = "Abbrechen"
        '
        'btn_ok
        '
        Me.btn_ok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_ok.Location = New System.Drawing.Point(160, 128)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(88, 24)
        Me.btn_ok.TabIndex = 31
        Me.btn_ok.Text = "Speichern"
        '
        'FormKategorien
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(354, 165)
        Me.Controls.Add(Me.btn_neu)
        Me.Controls.Add(Me.btn_back)
        Me.Controls.Add(Me.btn_first)
        Me.Controls.Add(Me.lbl_pos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_loeschen)
        Me.Controls.Add(Me.btn_aendern)
        Me.Controls.Add(Me.btn_last)
        Me.Controls.Add(Me.btn_for)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormKategorien"
        Me.ShowInTaskbar = False
        Me.Text = "Gruppen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
