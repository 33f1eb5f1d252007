<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_SelectArchivDB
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
        Me.lv_Archive = New System.Windows.Forms.ListView
        Me.btn_Open = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lv_Archive
        '
        Me.lv_Archive.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_Archive.Location = New System.Drawing.Point(16, 15)
        Me.lv_Archive.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lv_Archive.Name = "lv_Archive"
        Me.lv_Archive.Size = New System.Drawing.Size(477, 227)
        Me.lv_Archive.TabIndex = 0
        Me.lv_Archive.UseCompatibleStateImageBehavior = False
        Me.lv_Archive.View = System.Windows.Forms.View.List
        '
        'btn_Open
        '
        Me.btn_Open.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Open.Location = New System.Drawing.Point(286, 250)
        Me.btn_Open.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btn_Open.Name = "btn_Open"
        Me.btn_Open.Size = New System.Drawing.Size(100, 28)
        Me.btn_Open.TabIndex = 1
        Me.btn_Open.Text = "Öffnen"
        Me.btn_Open.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(394, 250)
        Me.btn_Cancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(100, 28)
        Me.btn_Cancel.TabIndex = 2
        Me.btn_Cancel.Text = "Abbrechen"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'Form_SelectArchivDB
        '
        Me.AcceptButton = Me.btn_Open
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(510, 293)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Open)
        Me.Controls.Add(Me.lv_Archive)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Form_SelectArchivDB"
        Me.Text = "Archivdatenbank auswählen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lv_Archive As System.Windows.Forms.ListView
    Friend WithEvents btn_Open As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
