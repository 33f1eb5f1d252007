<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Lizenzierung
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Lizenzierung))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.btn_NewOptions = New System.Windows.Forms.LinkLabel
        Me.btn_WorkstationAdmin = New System.Windows.Forms.LinkLabel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btn_LizenzRestore = New Qios.DevSuite.Components.QButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_LicenceServer = New System.Windows.Forms.TextBox
        Me.txt_LicenceFolder = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_LizenzEintragen = New Qios.DevSuite.Components.QButton
        Me.btn_LizenzPruefen = New Qios.DevSuite.Components.QButton
        Me.btn_Close = New Qios.DevSuite.Components.QButton
        Me.btn_SelectLicenceFolder = New Qios.DevSuite.Components.QButton
        Me.pg_Licence = New System.Windows.Forms.PropertyGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_LizenzBackup = New Qios.DevSuite.Components.QButton
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(727, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Lizenzierung"
        '
        'btn_NewOptions
        '
        Me.btn_NewOptions.AutoSize = True
        Me.btn_NewOptions.Location = New System.Drawing.Point(614, 82)
        Me.btn_NewOptions.Name = "btn_NewOptions"
        Me.btn_NewOptions.Size = New System.Drawing.Size(107, 13)
        Me.btn_NewOptions.TabIndex = 14
        Me.btn_NewOptions.TabStop = True
        Me.btn_NewOptions.Text = "Optionen freischalten"
        '
        'btn_WorkstationAdmin
        '
        Me.btn_WorkstationAdmin.AutoSize = True
        Me.btn_WorkstationAdmin.Location = New System.Drawing.Point(501, 82)
        Me.btn_WorkstationAdmin.Name = "btn_WorkstationAdmin"
        Me.btn_WorkstationAdmin.Size = New System.Drawing.Size(96, 13)
        Me.btn_WorkstationAdmin.TabIndex = 14
        Me.btn_WorkstationAdmin.TabStop = True
        Me.btn_WorkstationAdmin.Text = "Workstation Admin"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Location = New System.Drawing.Point(709, 122)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'btn_LizenzRestore
        '
        Me.btn_LizenzRestore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_LizenzRestore.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzRestore.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzRestore.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzRestore.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_LizenzRestore.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_LizenzRestore.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_LizenzRestore.Image = Nothing
        Me.btn_LizenzRestore.Location = New System.Drawing.Point(433, 362)
        Me.btn_LizenzRestore.Name = "btn_LizenzRestore"
        Me.btn_LizenzRestore.Size = New System.Drawing.Size(117, 23)
        Me.btn_LizenzRestore.TabIndex = 12
        Me.btn_LizenzRestore.Text = "Lizenz Restore"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(15, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Lizenzserver:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_LicenceServer
        '
        Me.txt_LicenceServer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_LicenceServer.Location = New System.Drawing.Point(92, 120)
        Me.txt_LicenceServer.Name = "txt_LicenceServer"
        Me.txt_LicenceServer.Size = New System.Drawing.Size(617, 20)
        Me.txt_LicenceServer.TabIndex = 6
        '
        'txt_LicenceFolder
        '
        Me.txt_LicenceFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_LicenceFolder.Location = New System.Drawing.Point(257, 182)
        Me.txt_LicenceFolder.Name = "txt_LicenceFolder"
        Me.txt_LicenceFolder.Size = New System.Drawing.Size(422, 20)
        Me.txt_LicenceFolder.TabIndex = 8
        Me.txt_LicenceFolder.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(145, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Pfad zur Lizenzdatei:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Visible = False
        '
        'btn_LizenzEintragen
        '
        Me.btn_LizenzEintragen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_LizenzEintragen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzEintragen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzEintragen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzEintragen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_LizenzEintragen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_LizenzEintragen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_LizenzEintragen.Image = Nothing
        Me.btn_LizenzEintragen.Location = New System.Drawing.Point(12, 362)
        Me.btn_LizenzEintragen.Name = "btn_LizenzEintragen"
        Me.btn_LizenzEintragen.Size = New System.Drawing.Size(143, 23)
        Me.btn_LizenzEintragen.TabIndex = 9
        Me.btn_LizenzEintragen.Text = "Neue Lizenz eintragen"
        '
        'btn_LizenzPruefen
        '
        Me.btn_LizenzPruefen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_LizenzPruefen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzPruefen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzPruefen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzPruefen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_LizenzPruefen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_LizenzPruefen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_LizenzPruefen.Image = Nothing
        Me.btn_LizenzPruefen.Location = New System.Drawing.Point(161, 362)
        Me.btn_LizenzPruefen.Name = "btn_LizenzPruefen"
        Me.btn_LizenzPruefen.Size = New System.Drawing.Size(143, 23)
        Me.btn_LizenzPruefen.TabIndex = 9
        Me.btn_LizenzPruefen.Text = "Lizenz prüfen"
        '
        'btn_Close
        '
        Me.btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Close.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Close.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Close.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Close.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Close.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Close.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Close.Image = Nothing
        Me.btn_Close.Location = New System.Drawing.Point(572, 362)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(143, 23)
        Me.btn_Close.TabIndex = 10
        Me.btn_Close.Text = "Schliessen"
        '
        'btn_SelectLicenceFolder
        '
        Me.btn_SelectLicenceFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SelectLicenceFolder.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SelectLicenceFolder.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SelectLicenceFolder.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SelectLicenceFolder.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SelectLicenceFolder.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SelectLicenceFolder.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_SelectLicenceFolder.Image = Nothing
        Me.btn_SelectLicenceFolder.Location = New System.Drawing.Point(685, 180)
        Me.btn_SelectLicenceFolder.Name = "btn_SelectLicenceFolder"
        Me.btn_SelectLicenceFolder.Size = New System.Drawing.Size(25, 23)
        Me.btn_SelectLicenceFolder.TabIndex = 11
        Me.btn_SelectLicenceFolder.Text = "..."
        Me.btn_SelectLicenceFolder.Visible = False
        '
        'pg_Licence
        '
        Me.pg_Licence.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pg_Licence.HelpVisible = False
        Me.pg_Licence.Location = New System.Drawing.Point(6, 19)
        Me.pg_Licence.Name = "pg_Licence"
        Me.pg_Licence.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.pg_Licence.Size = New System.Drawing.Size(703, 185)
        Me.pg_Licence.TabIndex = 12
        Me.pg_Licence.ToolbarVisible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.pg_Licence)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 146)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(715, 210)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lizenzdaten"
        '
        'btn_LizenzBackup
        '
        Me.btn_LizenzBackup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_LizenzBackup.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzBackup.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzBackup.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_LizenzBackup.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_LizenzBackup.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_LizenzBackup.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_LizenzBackup.Image = Nothing
        Me.btn_LizenzBackup.Location = New System.Drawing.Point(310, 362)
        Me.btn_LizenzBackup.Name = "btn_LizenzBackup"
        Me.btn_LizenzBackup.Size = New System.Drawing.Size(117, 23)
        Me.btn_LizenzBackup.TabIndex = 15
        Me.btn_LizenzBackup.Text = "Lizenz Backup"
        '
        'Form_Lizenzierung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 397)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.btn_LizenzBackup)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btn_NewOptions)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.btn_WorkstationAdmin)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_SelectLicenceFolder)
        Me.Controls.Add(Me.btn_LizenzRestore)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_LizenzPruefen)
        Me.Controls.Add(Me.btn_LizenzEintragen)
        Me.Controls.Add(Me.txt_LicenceFolder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_LicenceServer)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Lizenzierung"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lizenzierung"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_LicenceServer As System.Windows.Forms.TextBox
    Friend WithEvents txt_LicenceFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_LizenzEintragen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_LizenzPruefen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_Close As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_SelectLicenceFolder As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_LizenzRestore As Qios.DevSuite.Components.QButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pg_Licence As System.Windows.Forms.PropertyGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_WorkstationAdmin As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_NewOptions As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_LizenzBackup As Qios.DevSuite.Components.QButton
End Class
