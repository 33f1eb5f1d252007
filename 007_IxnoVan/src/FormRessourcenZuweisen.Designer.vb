<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRessourcenZuweisen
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.clbRessourcen = New System.Windows.Forms.CheckedListBox
        Me.btn_schliessen = New System.Windows.Forms.Button
        Me.btn_speichern = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.clbRessourcen)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(291, 229)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ressourcen zuweisen"
        '
        'clbRessourcen
        '
        Me.clbRessourcen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clbRessourcen.CheckOnClick = True
        Me.clbRessourcen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbRessourcen.Location = New System.Drawing.Point(6, 25)
        Me.clbRessourcen.Name = "clbRessourcen"
        Me.clbRessourcen.Size = New System.Drawing.Size(278, 191)
        Me.clbRessourcen.Sorted = True
        Me.clbRessourcen.TabIndex = 0
        '
        'btn_schliessen
        '
        Me.btn_schliessen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_schliessen.Location = New System.Drawing.Point(207, 238)
        Me.btn_schliessen.Name = "btn_schliessen"
        Me.btn_schliessen.Size = New System.Drawing.Size(80, 24)
        Me.btn_schliessen.TabIndex = 5
        Me.btn_schliessen.Text = "Schließen"
        Me.btn_schliessen.UseVisualStyleBackColor = True
        '
        'btn_speichern
        '
        Me.btn_speichern.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_speichern.Location = New System.Drawing.Point(121, 238)
        Me.btn_speichern.Name = "btn_speichern"
        Me.btn_speichern.Size = New System.Drawing.Size(80, 24)
        Me.btn_speichern.TabIndex = 6
        Me.btn_speichern.Text = "Speichern"
        Me.btn_speichern.UseVisualStyleBackColor = True
        '
        'FormRessourcenZuweisen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 273)
        Me.Controls.Add(Me.btn_speichern)
        Me.Controls.Add(Me.btn_schliessen)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FormRessourcenZuweisen"
        Me.Text = "FormRessourcenZuweisen"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents clbRessourcen As System.Windows.Forms.CheckedListBox
    Friend WithEvents btn_schliessen As System.Windows.Forms.Button
    Friend WithEvents btn_speichern As System.Windows.Forms.Button
End Class
