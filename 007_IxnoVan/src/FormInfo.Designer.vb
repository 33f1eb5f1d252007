<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInfo
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents lbl_version As System.Windows.Forms.Label
    Friend WithEvents lbl_versionsnr As System.Windows.Forms.Label
    Friend WithEvents txt_license As System.Windows.Forms.TextBox
    Friend WithEvents lbl_versionsart As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbx_ende As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInfo))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btn_ok = New System.Windows.Forms.Button
        Me.lbl_version = New System.Windows.Forms.Label
        Me.lbl_versionsnr = New System.Windows.Forms.Label
        Me.txt_license = New System.Windows.Forms.TextBox
        Me.lbl_versionsart = New System.Windows.Forms.Label
        Me.cbx_ende = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(216, 95)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_ok.Location = New System.Drawing.Point(168, 294)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(56, 24)
        Me.btn_ok.TabIndex = 1
        Me.btn_ok.Text = "Button1"
        '
        'lbl_version
        '
        Me.lbl_version.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_version.Location = New System.Drawing.Point(8, 202)
        Me.lbl_version.Name = "lbl_version"
        Me.lbl_version.Size = New System.Drawing.Size(214, 24)
        Me.lbl_version.TabIndex = 2
        Me.lbl_version.Text = "lbl_version"
        Me.lbl_version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_versionsnr
        '
        Me.lbl_versionsnr.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_versionsnr.Location = New System.Drawing.Point(8, 155)
        Me.lbl_versionsnr.Name = "lbl_versionsnr"
        Me.lbl_versionsnr.Size = New System.Drawing.Size(214, 24)
        Me.lbl_versionsnr.TabIndex = 3
        Me.lbl_versionsnr.Text = "lbl_versionsnr"
        Me.lbl_versionsnr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_license
        '
        Me.txt_license.Location = New System.Drawing.Point(8, 219)
        Me.txt_license.Multiline = True
        Me.txt_license.Name = "txt_license"
        Me.txt_license.ReadOnly = True
        Me.txt_license.Size = New System.Drawing.Size(214, 72)
        Me.txt_license.TabIndex = 4
        '
        'lbl_versionsart
        '
        Me.lbl_versionsart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_versionsart.Location = New System.Drawing.Point(8, 176)
        Me.lbl_versionsart.Name = "lbl_versionsart"
        Me.lbl_versionsart.Size = New System.Drawing.Size(214, 24)
        Me.lbl_versionsart.TabIndex = 5
        Me.lbl_versionsart.Text = "versionsart"
        Me.lbl_versionsart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbx_ende
        '
        Me.cbx_ende.Location = New System.Drawing.Point(8, 292)
        Me.cbx_ende.Name = "cbx_ende"
        Me.cbx_ende.Size = New System.Drawing.Size(154, 24)
        Me.cbx_ende.TabIndex = 6
        Me.cbx_ende.Text = "CheckBox1"
        Me.cbx_ende.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 39)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Muster Software GmbH" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beispielweg 1 - 12345 Beispielstadt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tel: +49 [0] 000 000 000 - 0  Fax: - 00"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 87)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 63)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'FormInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(232, 328)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cbx_ende)
        Me.Controls.Add(Me.lbl_versionsart)
        Me.Controls.Add(Me.txt_license)
        Me.Controls.Add(Me.lbl_versionsnr)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lbl_version)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormInfo"
        Me.ShowInTaskbar = False
        Me.Text = "FormInfo"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
