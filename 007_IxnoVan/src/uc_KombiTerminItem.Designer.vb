<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_KombiTerminItem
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.combo_KombiTerminRess = New System.Windows.Forms.ComboBox
        Me.dtPick_StartDatum = New System.Windows.Forms.DateTimePicker
        Me.num_Minute = New System.Windows.Forms.NumericUpDown
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_KombiTerminText = New System.Windows.Forms.TextBox
        CType(Me.num_Minute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ress.:"
        '
        'combo_KombiTerminRess
        '
        Me.combo_KombiTerminRess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.combo_KombiTerminRess.FormattingEnabled = True
        Me.combo_KombiTerminRess.Location = New System.Drawing.Point(37, 50)
        Me.combo_KombiTerminRess.Name = "combo_KombiTerminRess"
        Me.combo_KombiTerminRess.Size = New System.Drawing.Size(160, 21)
        Me.combo_KombiTerminRess.TabIndex = 1
        '
        'dtPick_StartDatum
        '
        Me.dtPick_StartDatum.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtPick_StartDatum.CustomFormat = "dd'.'MM'.'yyyy HH':'mm"
        Me.dtPick_StartDatum.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtPick_StartDatum.Location = New System.Drawing.Point(3, 3)
        Me.dtPick_StartDatum.Name = "dtPick_StartDatum"
        Me.dtPick_StartDatum.Size = New System.Drawing.Size(105, 20)
        Me.dtPick_StartDatum.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.dtPick_StartDatum, "Startzeitpunkt des Kominationstermins")
        '
        'num_Minute
        '
        Me.num_Minute.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.num_Minute.Location = New System.Drawing.Point(145, 3)
        Me.num_Minute.Name = "num_Minute"
        Me.num_Minute.Size = New System.Drawing.Size(52, 20)
        Me.num_Minute.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.num_Minute, "Terminlänge in Minuten")
        Me.num_Minute.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(114, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Min:"
        '
        'txt_KombiTerminText
        '
        Me.txt_KombiTerminText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_KombiTerminText.Location = New System.Drawing.Point(5, 26)
        Me.txt_KombiTerminText.Name = "txt_KombiTerminText"
        Me.txt_KombiTerminText.Size = New System.Drawing.Size(194, 20)
        Me.txt_KombiTerminText.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txt_KombiTerminText, "Kombinationstermin Zusatztext")
        '
        'uc_KombiTerminItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Controls.Add(Me.txt_KombiTerminText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.num_Minute)
        Me.Controls.Add(Me.dtPick_StartDatum)
        Me.Controls.Add(Me.combo_KombiTerminRess)
        Me.Controls.Add(Me.Label1)
        Me.Name = "uc_KombiTerminItem"
        Me.Size = New System.Drawing.Size(200, 73)
        CType(Me.num_Minute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents combo_KombiTerminRess As System.Windows.Forms.ComboBox
    Friend WithEvents dtPick_StartDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents num_Minute As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_KombiTerminText As System.Windows.Forms.TextBox

End Class
