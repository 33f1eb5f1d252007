<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormReihenfolge
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_abbrechen As System.Windows.Forms.Button
    Friend WithEvents btn_hoch As System.Windows.Forms.Button
    Friend WithEvents btn_runter As System.Windows.Forms.Button
    Friend WithEvents lst_daten As System.Windows.Forms.ListBox
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_abbrechen = New System.Windows.Forms.Button
        Me.btn_hoch = New System.Windows.Forms.Button
        Me.btn_runter = New System.Windows.Forms.Button
        Me.lst_daten = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'btn_ok
        '
        Me.btn_ok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_ok.Location = New System.Drawing.Point(192, 8)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(80, 24)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_abbrechen.Location = New System.Drawing.Point(192, 40)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(80, 24)
        Me.btn_abbrechen.TabIndex = 1
        Me.btn_abbrechen.Text = "Abbrechen"
        '
        'btn_hoch
        '
        Me.btn_hoch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_hoch.Location = New System.Drawing.Point(224, 96)
        Me.btn_hoch.Name = "btn_hoch"
        Me.btn_hoch.Size = New System.Drawing.Size(22, 24)
        Me.btn_hoch.TabIndex = 2
        Me.btn_hoch.Text = "/\"
        '
        'btn_runter
        '
        Me.btn_runter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_runter.Location = New System.Drawing.Point(224, 136)
        Me.btn_runter.Name = "btn_runter"
        Me.btn_runter.Size = New System.Drawing.Size(24, 24)
        Me.btn_runter.TabIndex = 3
        Me.btn_runter.Text = "\/"
        '
        'lst_daten
        '
        Me.lst_daten.Location = New System.Drawing.Point(8, 16)
        Me.lst_daten.Name = "lst_daten"
        Me.lst_daten.Size = New System.Drawing.Size(176, 173)
        Me.lst_daten.TabIndex = 4
        '
        'FormReihenfolge
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(280, 205)
        Me.Controls.Add(Me.lst_daten)
        Me.Controls.Add(Me.btn_runter)
        Me.Controls.Add(Me.btn_hoch)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormReihenfolge"
        Me.ShowInTaskbar = False
        Me.Text = "FormReihenfolge"
        Me.ResumeLayout(False)

    End Sub

End Class
