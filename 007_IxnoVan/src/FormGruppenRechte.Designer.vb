Partial Class FormGruppenRechte
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents clbVerweigert As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents clbZugewiesen As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.clbVerweigert = New System.Windows.Forms.CheckedListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.clbZugewiesen = New System.Windows.Forms.CheckedListBox
        Me.btnSchliessen = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Enabled = False
        Me.btnSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSpeichern.Location = New System.Drawing.Point(608, 392)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(80, 24)
        Me.btnSpeichern.TabIndex = 8
        Me.btnSpeichern.Text = "Speichern"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.clbVerweigert)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(408, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(384, 376)
        Me.GroupBox2.TabIndex = 7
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.clbZugewiesen)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 376)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rechte zuweisen"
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
        'btnSchliessen
        '
        Me.btnSchliessen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSchliessen.Location = New System.Drawing.Point(704, 392)
        Me.btnSchliessen.Name = "btnSchliessen"
        Me.btnSchliessen.Size = New System.Drawing.Size(80, 24)
        Me.btnSchliessen.TabIndex = 9
        Me.btnSchliessen.Text = "Schliessen"
        '
        'FormGruppenRechte
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(800, 422)
        Me.Controls.Add(Me.btnSchliessen)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGruppenRechte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormGruppenRechte"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
