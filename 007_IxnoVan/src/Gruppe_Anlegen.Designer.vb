<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gruppe_Anlegen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnEintragen As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
    Friend WithEvents txtGruppe As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtGruppe = New System.Windows.Forms.TextBox
        Me.btnEintragen = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtGruppe
        '
        Me.txtGruppe.Location = New System.Drawing.Point(8, 16)
        Me.txtGruppe.Name = "txtGruppe"
        Me.txtGruppe.Size = New System.Drawing.Size(272, 20)
        Me.txtGruppe.TabIndex = 0
        '
        'btnEintragen
        '
        Me.btnEintragen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEintragen.Location = New System.Drawing.Point(80, 48)
        Me.btnEintragen.Name = "btnEintragen"
        Me.btnEintragen.Size = New System.Drawing.Size(96, 24)
        Me.btnEintragen.TabIndex = 4
        Me.btnEintragen.Text = "Eintragen"
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAbbrechen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAbbrechen.Location = New System.Drawing.Point(184, 48)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(96, 24)
        Me.btnAbbrechen.TabIndex = 5
        Me.btnAbbrechen.Text = "Abbrechen"
        '
        'Gruppe_Anlegen
        '
        Me.AcceptButton = Me.btnEintragen
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(288, 78)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnEintragen)
        Me.Controls.Add(Me.txtGruppe)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gruppe_Anlegen"
        Me.Text = "Gruppe anlegen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
