<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStart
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
        Me.Button_Start = New System.Windows.Forms.Button
        Me.CheckBox_Sicherung = New System.Windows.Forms.CheckBox
        Me.txt_Datei = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Button_Start
        '
        Me.Button_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Start.Location = New System.Drawing.Point(12, 98)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.Size = New System.Drawing.Size(232, 56)
        Me.Button_Start.TabIndex = 0
        Me.Button_Start.Text = "Start DB Reorg"
        Me.Button_Start.UseVisualStyleBackColor = True
        '
        'CheckBox_Sicherung
        '
        Me.CheckBox_Sicherung.AutoSize = True
        Me.CheckBox_Sicherung.Checked = True
        Me.CheckBox_Sicherung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Sicherung.Location = New System.Drawing.Point(15, 17)
        Me.CheckBox_Sicherung.Name = "CheckBox_Sicherung"
        Me.CheckBox_Sicherung.Size = New System.Drawing.Size(152, 17)
        Me.CheckBox_Sicherung.TabIndex = 1
        Me.CheckBox_Sicherung.Text = "Sicherung der DB erstellen"
        Me.CheckBox_Sicherung.UseVisualStyleBackColor = True
        '
        'txt_Datei
        '
        Me.txt_Datei.Location = New System.Drawing.Point(15, 40)
        Me.txt_Datei.Multiline = True
        Me.txt_Datei.Name = "txt_Datei"
        Me.txt_Datei.Size = New System.Drawing.Size(229, 52)
        Me.txt_Datei.TabIndex = 3
        '
        'FormStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(258, 166)
        Me.Controls.Add(Me.txt_Datei)
        Me.Controls.Add(Me.CheckBox_Sicherung)
        Me.Controls.Add(Me.Button_Start)
        Me.Name = "FormStart"
        Me.Text = "DB Reorganisation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_Start As System.Windows.Forms.Button
    Friend WithEvents CheckBox_Sicherung As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Datei As System.Windows.Forms.TextBox

End Class
