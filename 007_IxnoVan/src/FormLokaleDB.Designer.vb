<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLokaleDB
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cbx_lokal As System.Windows.Forms.CheckBox
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents lbl_warnung As System.Windows.Forms.Label
    Friend WithEvents btn_db_kopieren As System.Windows.Forms.Button

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btn_db_loeschen As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cbx_lokal = New System.Windows.Forms.CheckBox
        Me.btn_db_kopieren = New System.Windows.Forms.Button
        Me.lbl_warnung = New System.Windows.Forms.Label
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_db_loeschen = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cbx_lokal
        '
        Me.cbx_lokal.Enabled = False
        Me.cbx_lokal.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbx_lokal.Location = New System.Drawing.Point(8, 72)
        Me.cbx_lokal.Name = "cbx_lokal"
        Me.cbx_lokal.Size = New System.Drawing.Size(272, 24)
        Me.cbx_lokal.TabIndex = 0
        Me.cbx_lokal.Text = "lokale Datenbank wird benutzen"
        Me.cbx_lokal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'btn_db_kopieren
        '
        Me.btn_db_kopieren.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_db_kopieren.Location = New System.Drawing.Point(8, 8)
        Me.btn_db_kopieren.Name = "btn_db_kopieren"
        Me.btn_db_kopieren.Size = New System.Drawing.Size(272, 24)
        Me.btn_db_kopieren.TabIndex = 3
        Me.btn_db_kopieren.Text = "Auf lokale Datenbank umschalten"
        '
        'lbl_warnung
        '
        Me.lbl_warnung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_warnung.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_warnung.Location = New System.Drawing.Point(8, 112)
        Me.lbl_warnung.Name = "lbl_warnung"
        Me.lbl_warnung.Size = New System.Drawing.Size(272, 120)
        Me.lbl_warnung.TabIndex = 4
        Me.lbl_warnung.Text = "Achtung"
        '
        'btn_ok
        '
        Me.btn_ok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_ok.Location = New System.Drawing.Point(192, 240)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(88, 24)
        Me.btn_ok.TabIndex = 54
        Me.btn_ok.Text = "OK"
        '
        'btn_db_loeschen
        '
        Me.btn_db_loeschen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_db_loeschen.Location = New System.Drawing.Point(8, 40)
        Me.btn_db_loeschen.Name = "btn_db_loeschen"
        Me.btn_db_loeschen.Size = New System.Drawing.Size(272, 24)
        Me.btn_db_loeschen.TabIndex = 56
        Me.btn_db_loeschen.Text = "Auf Orginaldatenbank umschalten"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(272, 16)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Bitte beachten!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FormLokaleDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 273)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_db_loeschen)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.lbl_warnung)
        Me.Controls.Add(Me.btn_db_kopieren)
        Me.Controls.Add(Me.cbx_lokal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormLokaleDB"
        Me.ShowInTaskbar = False
        Me.Text = "Lokale Datenbank"
        Me.ResumeLayout(False)

    End Sub

End Class
