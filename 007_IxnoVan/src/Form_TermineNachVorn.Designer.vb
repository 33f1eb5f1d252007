<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class Form_TermineNachVorn
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt_Wochen = New System.Windows.Forms.TextBox
        Me.btn_zurück = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_vor = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'txt_Wochen
        '
        Me.txt_Wochen.Location = New System.Drawing.Point(124, 29)
        Me.txt_Wochen.Name = "txt_Wochen"
        Me.txt_Wochen.Size = New System.Drawing.Size(42, 20)
        Me.txt_Wochen.TabIndex = 0
        Me.txt_Wochen.Text = "1"
        '
        'btn_zurück
        '
        Me.btn_zurück.Location = New System.Drawing.Point(64, 77)
        Me.btn_zurück.Name = "btn_zurück"
        Me.btn_zurück.Size = New System.Drawing.Size(75, 23)
        Me.btn_zurück.TabIndex = 1
        Me.btn_zurück.Text = "zurück"
        Me.btn_zurück.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Wochen Vor/Zurück"
        '
        'btn_vor
        '
        Me.btn_vor.Location = New System.Drawing.Point(158, 77)
        Me.btn_vor.Name = "btn_vor"
        Me.btn_vor.Size = New System.Drawing.Size(75, 23)
        Me.btn_vor.TabIndex = 3
        Me.btn_vor.Text = "vor"
        Me.btn_vor.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(285, 163)
        Me.ProgressBar1.TabIndex = 4
        '
        'Form_TermineNachVorn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 168)
        Me.Controls.Add(Me.btn_vor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_zurück)
        Me.Controls.Add(Me.txt_Wochen)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Name = "Form_TermineNachVorn"
        Me.Text = "Form_TermineNachVorn"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_Wochen As System.Windows.Forms.TextBox
    Friend WithEvents btn_zurück As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_vor As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
