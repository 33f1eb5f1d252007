<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUserRechte
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents clbZugewiesen As System.Windows.Forms.CheckedListBox
    Friend WithEvents clbVerweigert As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.clbZugewiesen = New System.Windows.Forms.CheckedListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.clbVerweigert = New System.Windows.Forms.CheckedListBox
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'clbZugewiesen
        '
        Me.clbZugewiesen.CheckOnClick = True
        Me.clbZugewiesen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbZugewiesen.Location = New System.Drawing.Point(8, 24)
        Me.clbZugewiesen.Name = "clbZugewiesen"
        Me.clbZugewiesen.Size = New System.Drawing.Size(368, 344)
        Me.clbZugewiesen.Sorted = True
        Me.clbZugewiesen.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.clbZugewiesen)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 376)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rechte zuweisen"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.clbVerweigert)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(408, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(384, 376)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Rechte verweigern"
        '
        'clbVerweigert
        '
        Me.clbVerweigert.CheckOnClick = True
        Me.clbVerweigert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbVerweigert.Location = New System.Drawing.Point(8, 24)
        Me.clbVerweigert.Name = "clbVerweigert"
        Me.clbVerweigert.Size = New System.Drawing.Size(368, 344)
        Me.clbVerweigert.Sorted = True
        Me.clbVerweigert.TabIndex = 0
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Enabled = False
        Me.btnSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSpeichern.Location = New System.Drawing.Point(616, 392)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 24)
        Me.btnSpeichern.TabIndex = 5
        Me.btnSpeichern.Text = "Speichern"
        '
        'btnSchliessen
        '
        Me.btnSchliessen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSchliessen.Location = New System.Drawing.Point(704, 392)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(80, 24)
        Me.btnSchliessen.TabIndex = 6
        Me.btnSchliessen.Text = "Schliessen"
        '
        'FormUserRechte
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 424)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUserRechte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUserRechte"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
