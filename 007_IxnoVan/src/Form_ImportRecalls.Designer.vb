<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ImportRecalls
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
        Me.txt_SrcFile = New System.Windows.Forms.TextBox
        Me.txt_DestFile = New System.Windows.Forms.TextBox
        Me.btn_SelectFile = New System.Windows.Forms.Button
        Me.btn_Start = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbox_Result = New System.Windows.Forms.ListBox
        Me.txt_FKBez = New System.Windows.Forms.TextBox
        Me.btn_SaveFileLines = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_FKInh = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_SrcFile
        '
        Me.txt_SrcFile.AllowDrop = True
        Me.txt_SrcFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_SrcFile.Location = New System.Drawing.Point(12, 12)
        Me.txt_SrcFile.Name = "txt_SrcFile"
        Me.txt_SrcFile.Size = New System.Drawing.Size(459, 20)
        Me.txt_SrcFile.TabIndex = 0
        '
        'txt_DestFile
        '
        Me.txt_DestFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_DestFile.Location = New System.Drawing.Point(12, 38)
        Me.txt_DestFile.Name = "txt_DestFile"
        Me.txt_DestFile.Size = New System.Drawing.Size(459, 20)
        Me.txt_DestFile.TabIndex = 1
        '
        'btn_SelectFile
        '
        Me.btn_SelectFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SelectFile.Location = New System.Drawing.Point(477, 10)
        Me.btn_SelectFile.Name = "btn_SelectFile"
        Me.btn_SelectFile.Size = New System.Drawing.Size(25, 23)
        Me.btn_SelectFile.TabIndex = 2
        Me.btn_SelectFile.Text = "..."
        Me.btn_SelectFile.UseVisualStyleBackColor = True
        '
        'btn_Start
        '
        Me.btn_Start.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Start.Location = New System.Drawing.Point(427, 64)
        Me.btn_Start.Name = "btn_Start"
        Me.btn_Start.Size = New System.Drawing.Size(75, 23)
        Me.btn_Start.TabIndex = 3
        Me.btn_Start.Text = "Start"
        Me.btn_Start.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(13, 64)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(408, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 117)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Extrahieren von Stammdaten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FK: 8000 = SA:6100 = Stammdaten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "darin" & _
            " z. B.:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FK: 3632 = Email" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FK: 3633 = <EmailAdr" & _
            "esse>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BEACHTEN: D" & _
            "ie Recalls können n mal " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "auftreten"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lbox_Result)
        Me.GroupBox1.Location = New System.Drawing.Point(221, 93)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(281, 284)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ergebnis"
        '
        'lbox_Result
        '
        Me.lbox_Result.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbox_Result.FormattingEnabled = True
        Me.lbox_Result.Location = New System.Drawing.Point(6, 19)
        Me.lbox_Result.Name = "lbox_Result"
        Me.lbox_Result.Size = New System.Drawing.Size(269, 251)
        Me.lbox_Result.TabIndex = 0
        '
        'txt_FKBez
        '
        Me.txt_FKBez.Enabled = False
        Me.txt_FKBez.Location = New System.Drawing.Point(12, 247)
        Me.txt_FKBez.Name = "txt_FKBez"
        Me.txt_FKBez.Size = New System.Drawing.Size(57, 20)
        Me.txt_FKBez.TabIndex = 8
        Me.txt_FKBez.Text = "3672"
        '
        'btn_SaveFileLines
        '
        Me.btn_SaveFileLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SaveFileLines.Enabled = False
        Me.btn_SaveFileLines.Location = New System.Drawing.Point(427, 380)
        Me.btn_SaveFileLines.Name = "btn_SaveFileLines"
        Me.btn_SaveFileLines.Size = New System.Drawing.Size(69, 23)
        Me.btn_SaveFileLines.TabIndex = 9
        Me.btn_SaveFileLines.Text = "toFile Flat"
        Me.btn_SaveFileLines.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "FK Bez."
        '
        'txt_FKInh
        '
        Me.txt_FKInh.Enabled = False
        Me.txt_FKInh.Location = New System.Drawing.Point(111, 247)
        Me.txt_FKInh.Name = "txt_FKInh"
        Me.txt_FKInh.Size = New System.Drawing.Size(57, 20)
        Me.txt_FKInh.TabIndex = 8
        Me.txt_FKInh.Text = "3673"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(110, 231)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "FK Inhalt"
        '
        'Form_ImportRecalls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 415)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_FKInh)
        Me.Controls.Add(Me.btn_SaveFileLines)
        Me.Controls.Add(Me.txt_FKBez)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btn_Start)
        Me.Controls.Add(Me.btn_SelectFile)
        Me.Controls.Add(Me.txt_DestFile)
        Me.Controls.Add(Me.txt_SrcFile)
        Me.Name = "Form_ImportRecalls"
        Me.Text = "BDT_Extract_BDAT"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_SrcFile As System.Windows.Forms.TextBox
    Friend WithEvents txt_DestFile As System.Windows.Forms.TextBox
    Friend WithEvents btn_SelectFile As System.Windows.Forms.Button
    Friend WithEvents btn_Start As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbox_Result As System.Windows.Forms.ListBox
    Friend WithEvents txt_FKBez As System.Windows.Forms.TextBox
    Friend WithEvents btn_SaveFileLines As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_FKInh As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
