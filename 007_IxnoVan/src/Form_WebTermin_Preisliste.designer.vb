<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_WebTermin_Preisliste
    Inherits System.Windows.Forms.Form

    'Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_WebTermin_Preisliste))
        Me.rtb_Preisliste = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'rtb_Preisliste
        '
        Me.rtb_Preisliste.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.rtb_Preisliste.Location = New System.Drawing.Point(0, -1)
        Me.rtb_Preisliste.Name = "rtb_Preisliste"
        Me.rtb_Preisliste.Size = New System.Drawing.Size(639, 531)
        Me.rtb_Preisliste.TabIndex = 0
        Me.rtb_Preisliste.Text = ""
        '
        'Form_WebTermin_Preisliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 530)
        Me.Controls.Add(Me.rtb_Preisliste)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_WebTermin_Preisliste"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form_WebTermin_Preisliste"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtb_Preisliste As System.Windows.Forms.RichTextBox
End Class
