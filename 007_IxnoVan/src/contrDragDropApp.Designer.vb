<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class contrDragDropApp
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lbl_DragTermin = New System.Windows.Forms.Label
        Me.lbl_Termintext = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl_DragTermin
        '
        Me.lbl_DragTermin.AutoSize = True
        Me.lbl_DragTermin.Location = New System.Drawing.Point(3, 0)
        Me.lbl_DragTermin.Name = "lbl_DragTermin"
        Me.lbl_DragTermin.Size = New System.Drawing.Size(42, 13)
        Me.lbl_DragTermin.TabIndex = 0
        Me.lbl_DragTermin.Text = "Termin:"
        '
        'lbl_Termintext
        '
        Me.lbl_Termintext.AutoSize = True
        Me.lbl_Termintext.Location = New System.Drawing.Point(6, 17)
        Me.lbl_Termintext.Name = "lbl_Termintext"
        Me.lbl_Termintext.Size = New System.Drawing.Size(0, 13)
        Me.lbl_Termintext.TabIndex = 1
        '
        'contrDragDropApp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me.lbl_Termintext)
        Me.Controls.Add(Me.lbl_DragTermin)
        Me.Name = "contrDragDropApp"
        Me.Size = New System.Drawing.Size(126, 113)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_DragTermin As System.Windows.Forms.Label
    Friend WithEvents lbl_Termintext As System.Windows.Forms.Label

End Class
