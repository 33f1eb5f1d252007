<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class contrNotizzettel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(contrNotizzettel))
        Me.txt_Notiztext = New System.Windows.Forms.TextBox
        Me.txt_Ersteller = New System.Windows.Forms.MaskedTextBox
        Me.dtp_Gueltig = New System.Windows.Forms.DateTimePicker
        Me.btn_Save = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_Delete = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txt_Notiztext
        '
        Me.txt_Notiztext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Notiztext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.txt_Notiztext.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Notiztext.Font = New System.Drawing.Font("Maiandra GD", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Notiztext.Location = New System.Drawing.Point(3, 3)
        Me.txt_Notiztext.Multiline = True
        Me.txt_Notiztext.Name = "txt_Notiztext"
        Me.txt_Notiztext.Size = New System.Drawing.Size(286, 166)
        Me.txt_Notiztext.TabIndex = 0
        Me.txt_Notiztext.Text = "Beispieltext"
        '
        'txt_Ersteller
        '
        Me.txt_Ersteller.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.txt_Ersteller.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Ersteller.Font = New System.Drawing.Font("Maiandra GD", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ersteller.Location = New System.Drawing.Point(3, 179)
        Me.txt_Ersteller.Mask = "Erstellt von: aaaaaaaaaaaaaaaaaa"
        Me.txt_Ersteller.Name = "txt_Ersteller"
        Me.txt_Ersteller.Size = New System.Drawing.Size(230, 16)
        Me.txt_Ersteller.TabIndex = 1
        '
        'dtp_Gueltig
        '
        Me.dtp_Gueltig.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Gueltig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtp_Gueltig.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.dtp_Gueltig.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtp_Gueltig.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_Gueltig.Location = New System.Drawing.Point(86, 205)
        Me.dtp_Gueltig.Name = "dtp_Gueltig"
        Me.dtp_Gueltig.Size = New System.Drawing.Size(83, 20)
        Me.dtp_Gueltig.TabIndex = 2
        '
        'btn_Save
        '
        Me.btn_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.btn_Save.BackgroundImage = CType(resources.GetObject("btn_Save.BackgroundImage"), System.Drawing.Image)
        Me.btn_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Save.FlatAppearance.BorderSize = 0
        Me.btn_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Save.Location = New System.Drawing.Point(201, 203)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(32, 28)
        Me.btn_Save.TabIndex = 3
        Me.btn_Save.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Maiandra GD", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 207)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Gültig bis:"
        '
        'btn_Delete
        '
        Me.btn_Delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Delete.BackColor = System.Drawing.Color.Transparent
        Me.btn_Delete.BackgroundImage = CType(resources.GetObject("btn_Delete.BackgroundImage"), System.Drawing.Image)
        Me.btn_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_Delete.FlatAppearance.BorderSize = 0
        Me.btn_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Delete.Location = New System.Drawing.Point(266, 203)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(32, 28)
        Me.btn_Delete.TabIndex = 3
        Me.btn_Delete.UseVisualStyleBackColor = False
        '
        'contrNotizzettel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtp_Gueltig)
        Me.Controls.Add(Me.txt_Ersteller)
        Me.Controls.Add(Me.btn_Delete)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.txt_Notiztext)
        Me.DoubleBuffered = True
        Me.Name = "contrNotizzettel"
        Me.Size = New System.Drawing.Size(301, 237)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_Notiztext As System.Windows.Forms.TextBox
    Friend WithEvents txt_Ersteller As System.Windows.Forms.MaskedTextBox
    Friend WithEvents dtp_Gueltig As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Delete As System.Windows.Forms.Button

End Class
