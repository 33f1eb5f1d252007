<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Text
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.txt_Text = New Qios.DevSuite.Components.QTextBox
        Me.lbl_Head1 = New System.Windows.Forms.Label
        Me.txt_Platzhalter = New Qios.DevSuite.Components.QTextBox
        Me.lbl_Pat_ID = New System.Windows.Forms.Label
        Me.btn_Standardtexte = New Qios.DevSuite.Components.QButton
        Me.SuspendLayout()
        '
        'txt_Text
        '
        Me.txt_Text.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.txt_Text.Appearance.BorderWidth = 0
        Me.txt_Text.Location = New System.Drawing.Point(12, 25)
        Me.txt_Text.Multiline = True
        Me.txt_Text.Name = "txt_Text"
        Me.txt_Text.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_Text.Size = New System.Drawing.Size(503, 138)
        Me.txt_Text.TabIndex = 61
        '
        'lbl_Head1
        '
        Me.lbl_Head1.AutoSize = True
        Me.lbl_Head1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Head1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Head1.Location = New System.Drawing.Point(8, 6)
        Me.lbl_Head1.Name = "lbl_Head1"
        Me.lbl_Head1.Size = New System.Drawing.Size(103, 20)
        Me.lbl_Head1.TabIndex = 60
        Me.lbl_Head1.Text = "Überschrift:"
        '
        'txt_Platzhalter
        '
        Me.txt_Platzhalter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Platzhalter.Appearance.BorderWidth = 0
        Me.txt_Platzhalter.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.SystemColors.Control, False)
        Me.txt_Platzhalter.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.SystemColors.Control, False)
        Me.txt_Platzhalter.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.SystemColors.Control, False)
        Me.txt_Platzhalter.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.txt_Platzhalter.Location = New System.Drawing.Point(521, 25)
        Me.txt_Platzhalter.Multiline = True
        Me.txt_Platzhalter.Name = "txt_Platzhalter"
        Me.txt_Platzhalter.Size = New System.Drawing.Size(205, 138)
        Me.txt_Platzhalter.TabIndex = 62
        Me.txt_Platzhalter.Text = "{0} - Name des Patienten"
        '
        'lbl_Pat_ID
        '
        Me.lbl_Pat_ID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Pat_ID.AutoSize = True
        Me.lbl_Pat_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pat_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Pat_ID.Location = New System.Drawing.Point(518, 6)
        Me.lbl_Pat_ID.Name = "lbl_Pat_ID"
        Me.lbl_Pat_ID.Size = New System.Drawing.Size(73, 16)
        Me.lbl_Pat_ID.TabIndex = 63
        Me.lbl_Pat_ID.Text = "Platzhalter:"
        '
        'btn_Standardtexte
        '
        Me.btn_Standardtexte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Standardtexte.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Standardtexte.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Standardtexte.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Standardtexte.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Standardtexte.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Standardtexte.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Standardtexte.Image = Nothing
        Me.btn_Standardtexte.Location = New System.Drawing.Point(402, 5)
        Me.btn_Standardtexte.Name = "btn_Standardtexte"
        Me.btn_Standardtexte.Size = New System.Drawing.Size(113, 17)
        Me.btn_Standardtexte.TabIndex = 64
        Me.btn_Standardtexte.Text = "Standardtext  "
        '
        'uc_Text
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.btn_Standardtexte)
        Me.Controls.Add(Me.lbl_Pat_ID)
        Me.Controls.Add(Me.txt_Platzhalter)
        Me.Controls.Add(Me.txt_Text)
        Me.Controls.Add(Me.lbl_Head1)
        Me.Name = "uc_Text"
        Me.Size = New System.Drawing.Size(745, 179)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_Text As Qios.DevSuite.Components.QTextBox
    Friend WithEvents lbl_Head1 As System.Windows.Forms.Label
    Friend WithEvents txt_Platzhalter As Qios.DevSuite.Components.QTextBox
    Friend WithEvents lbl_Pat_ID As System.Windows.Forms.Label
    Friend WithEvents btn_Standardtexte As Qios.DevSuite.Components.QButton

End Class
