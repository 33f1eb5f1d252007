<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Download
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Status = New System.Windows.Forms.Label
        Me.ProgBar_Download = New System.Windows.Forms.ProgressBar
        Me.btn_Abbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl_Status
        '
        Me.lbl_Status.Location = New System.Drawing.Point(12, 12)
        Me.lbl_Status.Name = "lbl_Status"
        Me.lbl_Status.Size = New System.Drawing.Size(360, 20)
        Me.lbl_Status.TabIndex = 0
        '
        'ProgBar_Download
        '
        Me.ProgBar_Download.Location = New System.Drawing.Point(12, 38)
        Me.ProgBar_Download.Name = "ProgBar_Download"
        Me.ProgBar_Download.Size = New System.Drawing.Size(360, 20)
        Me.ProgBar_Download.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgBar_Download.TabIndex = 1
        '
        'btn_Abbrechen
        '
        Me.btn_Abbrechen.Location = New System.Drawing.Point(297, 68)
        Me.btn_Abbrechen.Name = "btn_Abbrechen"
        Me.btn_Abbrechen.Size = New System.Drawing.Size(75, 23)
        Me.btn_Abbrechen.TabIndex = 2
        Me.btn_Abbrechen.Text = "Abbrechen"
        Me.btn_Abbrechen.UseVisualStyleBackColor = True
        '
        'Form_Download
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 101)
        Me.Controls.Add(Me.btn_Abbrechen)
        Me.Controls.Add(Me.ProgBar_Download)
        Me.Controls.Add(Me.lbl_Status)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Download"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update herunterladen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Status As System.Windows.Forms.Label
    Friend WithEvents ProgBar_Download As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_Abbrechen As System.Windows.Forms.Button
End Class
