<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_StartImport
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
        Me.btn_ImportPatient = New System.Windows.Forms.Button
        Me.btn_ImportRecalls = New System.Windows.Forms.Button
        Me.btn_Schliessen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btn_ImportPatient
        '
        Me.btn_ImportPatient.Location = New System.Drawing.Point(12, 12)
        Me.btn_ImportPatient.Name = "btn_ImportPatient"
        Me.btn_ImportPatient.Size = New System.Drawing.Size(260, 30)
        Me.btn_ImportPatient.TabIndex = 0
        Me.btn_ImportPatient.Text = "Patienten importieren"
        Me.btn_ImportPatient.UseVisualStyleBackColor = True
        '
        'btn_ImportRecalls
        '
        Me.btn_ImportRecalls.Location = New System.Drawing.Point(12, 48)
        Me.btn_ImportRecalls.Name = "btn_ImportRecalls"
        Me.btn_ImportRecalls.Size = New System.Drawing.Size(260, 30)
        Me.btn_ImportRecalls.TabIndex = 1
        Me.btn_ImportRecalls.Text = "Recalls importieren"
        Me.btn_ImportRecalls.UseVisualStyleBackColor = True
        '
        'btn_Schliessen
        '
        Me.btn_Schliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Schliessen.Location = New System.Drawing.Point(172, 96)
        Me.btn_Schliessen.Name = "btn_Schliessen"
        Me.btn_Schliessen.Size = New System.Drawing.Size(100, 24)
        Me.btn_Schliessen.TabIndex = 2
        Me.btn_Schliessen.Text = "Schließen"
        Me.btn_Schliessen.UseVisualStyleBackColor = True
        '
        'Form_StartImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_Schliessen
        Me.ClientSize = New System.Drawing.Size(284, 132)
        Me.Controls.Add(Me.btn_Schliessen)
        Me.Controls.Add(Me.btn_ImportRecalls)
        Me.Controls.Add(Me.btn_ImportPatient)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_StartImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import DB"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_ImportPatient As System.Windows.Forms.Button
    Friend WithEvents btn_ImportRecalls As System.Windows.Forms.Button
    Friend WithEvents btn_Schliessen As System.Windows.Forms.Button
End Class
