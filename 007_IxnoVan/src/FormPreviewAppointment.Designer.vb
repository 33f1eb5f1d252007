<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPreviewAppointment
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
        Me.components = New System.ComponentModel.Container
        Me.lbl_Tv = New System.Windows.Forms.Label
        Me.lbl_Tb = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_Text = New System.Windows.Forms.Label
        Me.btn_close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl_Tv
        '
        Me.lbl_Tv.AutoSize = True
        Me.lbl_Tv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tv.Location = New System.Drawing.Point(14, 14)
        Me.lbl_Tv.Name = "lbl_Tv"
        Me.lbl_Tv.Size = New System.Drawing.Size(45, 13)
        Me.lbl_Tv.TabIndex = 1
        Me.lbl_Tv.Text = "Label1"
        '
        'lbl_Tb
        '
        Me.lbl_Tb.AutoSize = True
        Me.lbl_Tb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tb.Location = New System.Drawing.Point(14, 30)
        Me.lbl_Tb.Name = "lbl_Tb"
        Me.lbl_Tb.Size = New System.Drawing.Size(45, 13)
        Me.lbl_Tb.TabIndex = 2
        Me.lbl_Tb.Text = "Label2"
        '
        'Timer1
        '
        Me.Timer1.Interval = 25
        '
        'lbl_Text
        '
        Me.lbl_Text.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Text.AutoEllipsis = True
        Me.lbl_Text.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_Text.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Text.Location = New System.Drawing.Point(14, 43)
        Me.lbl_Text.MinimumSize = New System.Drawing.Size(170, 62)
        Me.lbl_Text.Name = "lbl_Text"
        Me.lbl_Text.Size = New System.Drawing.Size(170, 101)
        Me.lbl_Text.TabIndex = 0
        Me.lbl_Text.Text = "Label1"
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.FlatAppearance.BorderSize = 0
        Me.btn_close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_close.Location = New System.Drawing.Point(170, 4)
        Me.btn_close.Margin = New System.Windows.Forms.Padding(0)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(23, 23)
        Me.btn_close.TabIndex = 3
        Me.btn_close.Text = "X"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'FormPreviewAppointment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(199, 171)
        Me.Controls.Add(Me.lbl_Text)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.lbl_Tb)
        Me.Controls.Add(Me.lbl_Tv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPreviewAppointment"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Dieser Termin"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Tv As System.Windows.Forms.Label
    Friend WithEvents lbl_Tb As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lbl_Text As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
End Class
