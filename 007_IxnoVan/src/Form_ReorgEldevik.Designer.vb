<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ReorgEldevik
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
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btn_start = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.txt_patNRMax = New System.Windows.Forms.TextBox()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.chkbx_Anonymize = New System.Windows.Forms.CheckBox()
        Me.btn_TermineVerschieben = New System.Windows.Forms.Button()
        Me.btn_DBreorg = New System.Windows.Forms.Button()
        Me.cbx_OldMethod = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 331)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(284, 23)
        Me.ProgressBar1.TabIndex = 0
        '
        'btn_start
        '
        Me.btn_start.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_start.Enabled = False
        Me.btn_start.Location = New System.Drawing.Point(221, 160)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(75, 23)
        Me.btn_start.TabIndex = 1
        Me.btn_start.Text = "Start"
        Me.btn_start.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(12, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(284, 20)
        Me.TextBox1.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Location = New System.Drawing.Point(12, 82)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(284, 20)
        Me.TextBox2.TabIndex = 3
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.Location = New System.Drawing.Point(12, 56)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(284, 20)
        Me.TextBox3.TabIndex = 4
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.Location = New System.Drawing.Point(12, 108)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(284, 20)
        Me.TextBox4.TabIndex = 5
        '
        'TextBox5
        '
        Me.TextBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.Location = New System.Drawing.Point(12, 134)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(284, 20)
        Me.TextBox5.TabIndex = 6
        '
        'txt_patNRMax
        '
        Me.txt_patNRMax.Location = New System.Drawing.Point(13, 4)
        Me.txt_patNRMax.Name = "txt_patNRMax"
        Me.txt_patNRMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(63)
        Me.txt_patNRMax.Size = New System.Drawing.Size(100, 20)
        Me.txt_patNRMax.TabIndex = 7
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.Location = New System.Drawing.Point(221, 302)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 8
        Me.btn_close.Text = "Beenden"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'chkbx_Anonymize
        '
        Me.chkbx_Anonymize.AutoSize = True
        Me.chkbx_Anonymize.Location = New System.Drawing.Point(12, 160)
        Me.chkbx_Anonymize.Name = "chkbx_Anonymize"
        Me.chkbx_Anonymize.Size = New System.Drawing.Size(171, 43)
        Me.chkbx_Anonymize.TabIndex = 9
        Me.chkbx_Anonymize.Text = "Anonymisieren - ACHTUNG: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Der Inhalt der Datenbank w" & _
            "ird " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mit dieser Option unbrauchbar"
        Me.chkbx_Anonymize.UseVisualStyleBackColor = True
        '
        'btn_TermineVerschieben
        '
        Me.btn_TermineVerschieben.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_TermineVerschieben.Enabled = False
        Me.btn_TermineVerschieben.Location = New System.Drawing.Point(221, 4)
        Me.btn_TermineVerschieben.Name = "btn_TermineVerschieben"
        Me.btn_TermineVerschieben.Size = New System.Drawing.Size(75, 23)
        Me.btn_TermineVerschieben.TabIndex = 10
        Me.btn_TermineVerschieben.Text = "Termine verschieben"
        Me.btn_TermineVerschieben.UseVisualStyleBackColor = True
        '
        'btn_DBreorg
        '
        Me.btn_DBreorg.Enabled = False
        Me.btn_DBreorg.Location = New System.Drawing.Point(12, 286)
        Me.btn_DBreorg.Name = "btn_DBreorg"
        Me.btn_DBreorg.Size = New System.Drawing.Size(113, 39)
        Me.btn_DBreorg.TabIndex = 11
        Me.btn_DBreorg.Text = "Datenbank reorganisieren"
        Me.btn_DBreorg.UseVisualStyleBackColor = True
        '
        'cbx_OldMethod
        '
        Me.cbx_OldMethod.AutoSize = True
        Me.cbx_OldMethod.Location = New System.Drawing.Point(12, 222)
        Me.cbx_OldMethod.Name = "cbx_OldMethod"
        Me.cbx_OldMethod.Size = New System.Drawing.Size(207, 17)
        Me.cbx_OldMethod.TabIndex = 12
        Me.cbx_OldMethod.Text = "Ressourcen nach alter Methode holen"
        Me.cbx_OldMethod.UseVisualStyleBackColor = True
        '
        'Form_ReorgEldevik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(308, 359)
        Me.Controls.Add(Me.cbx_OldMethod)
        Me.Controls.Add(Me.btn_DBreorg)
        Me.Controls.Add(Me.btn_TermineVerschieben)
        Me.Controls.Add(Me.chkbx_Anonymize)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.txt_patNRMax)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btn_start)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Name = "Form_ReorgEldevik"
        Me.Text = "Reorganisation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_start As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_patNRMax As System.Windows.Forms.TextBox
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents chkbx_Anonymize As System.Windows.Forms.CheckBox
    Friend WithEvents btn_TermineVerschieben As System.Windows.Forms.Button
    Friend WithEvents btn_DBreorg As System.Windows.Forms.Button
    Friend WithEvents cbx_OldMethod As System.Windows.Forms.CheckBox
End Class
