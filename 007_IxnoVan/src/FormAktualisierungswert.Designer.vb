<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAktualisierungswert
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    '-----------------------------------------------------------------------------
    Friend WithEvents btn_abbrechen As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents num_wert As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_grenzen As System.Windows.Forms.Label
    Friend WithEvents lbl_intervall As System.Windows.Forms.Label

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.num_wert = New System.Windows.Forms.NumericUpDown
        Me.lbl_intervall = New System.Windows.Forms.Label
        Me.btn_abbrechen = New System.Windows.Forms.Button
        Me.btn_ok = New System.Windows.Forms.Button
        Me.lbl_grenzen = New System.Windows.Forms.Label
        CType(Me.num_wert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'num_wert
        '
        Me.num_wert.Location = New System.Drawing.Point(136, 16)
        Me.num_wert.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.num_wert.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.num_wert.Name = "num_wert"
        Me.num_wert.Size = New System.Drawing.Size(64, 20)
        Me.num_wert.TabIndex = 7
        Me.num_wert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num_wert.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'lbl_intervall
        '
        Me.lbl_intervall.Location = New System.Drawing.Point(8, 16)
        Me.lbl_intervall.Name = "lbl_intervall"
        Me.lbl_intervall.Size = New System.Drawing.Size(128, 24)
        Me.lbl_intervall.TabIndex = 6
        Me.lbl_intervall.Text = "Intervall in Sekunden"
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_abbrechen.Location = New System.Drawing.Point(216, 40)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(72, 24)
        Me.btn_abbrechen.TabIndex = 5
        Me.btn_abbrechen.Text = "Abbrechen"
        '
        'btn_ok
        '
        Me.btn_ok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_ok.Location = New System.Drawing.Point(216, 8)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(72, 24)
        Me.btn_ok.TabIndex = 4
        Me.btn_ok.Text = "OK"
        '
        'lbl_grenzen
        '
        Me.lbl_grenzen.Location = New System.Drawing.Point(8, 40)
        Me.lbl_grenzen.Name = "lbl_grenzen"
        Me.lbl_grenzen.Size = New System.Drawing.Size(128, 24)
        Me.lbl_grenzen.TabIndex = 8
        Me.lbl_grenzen.Text = "(grenzen)"
        '
        'FormAktualisierungswert
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 77)
        Me.Controls.Add(Me.lbl_grenzen)
        Me.Controls.Add(Me.num_wert)
        Me.Controls.Add(Me.lbl_intervall)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormAktualisierungswert"
        Me.ShowInTaskbar = False
        Me.Text = "Aktualisierungsintervall"
        CType(Me.num_wert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
