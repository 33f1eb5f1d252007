<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_MySQLAdmin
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_MySQLAdmin))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_DBFolder = New System.Windows.Forms.TextBox()
        Me.btn_SelectDBFolder = New System.Windows.Forms.Button()
        Me.UcWaitCircle3 = New SolvaNex.ucWaitCircle()
        Me.grpbx_Dienst = New System.Windows.Forms.GroupBox()
        Me.btn_StopService = New Qios.DevSuite.Components.QButton()
        Me.btn_StartService = New Qios.DevSuite.Components.QButton()
        Me.lbl_Status = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_RemoveService = New Qios.DevSuite.Components.QButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_MySQLPort = New System.Windows.Forms.TextBox()
        Me.btn_MySQLbereitstellen = New Qios.DevSuite.Components.QButton()
        Me.btn_InstallMySQLAdmintools = New Qios.DevSuite.Components.QButton()
        Me.btn_InstallService = New Qios.DevSuite.Components.QButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.QButton1 = New Qios.DevSuite.Components.QButton()
        Me.btn_SaveAutoBackup = New Qios.DevSuite.Components.QButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_BackupFileAuto = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_BackupFolderAuto = New System.Windows.Forms.TextBox()
        Me.btn_SelectFolderAuto = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.UcWaitCircle2 = New SolvaNex.ucWaitCircle()
        Me.btn_StartBackup = New Qios.DevSuite.Components.QButton()
        Me.txt_BackupFileManuell = New System.Windows.Forms.TextBox()
        Me.btn_SelectManuelFile = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.pb_Convertierung = New System.Windows.Forms.ProgressBar()
        Me.cbx_Umlautkonvertierung = New System.Windows.Forms.CheckBox()
        Me.txt_RestoreFile = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn_StartImport = New Qios.DevSuite.Components.QButton()
        Me.UcWaitCircle1 = New SolvaNex.ucWaitCircle()
        Me.btn_selectRestoreFile = New System.Windows.Forms.Button()
        Me.Timer_checkService = New System.Windows.Forms.Timer(Me.components)
        Me.ll_Restore = New System.Windows.Forms.LinkLabel()
        Me.ll_Backup = New System.Windows.Forms.LinkLabel()
        Me.ll_Installation = New System.Windows.Forms.LinkLabel()
        Me.btn_close = New Qios.DevSuite.Components.QButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpbx_Dienst.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Configuration.IconConfiguration.Visible = Qios.DevSuite.Components.QTristateBool.[True]
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(604, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "MYSQLPPK Administrator"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(80, 110)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(511, 273)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txt_DBFolder)
        Me.TabPage1.Controls.Add(Me.btn_SelectDBFolder)
        Me.TabPage1.Controls.Add(Me.UcWaitCircle3)
        Me.TabPage1.Controls.Add(Me.grpbx_Dienst)
        Me.TabPage1.Controls.Add(Me.btn_RemoveService)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txt_MySQLPort)
        Me.TabPage1.Controls.Add(Me.btn_MySQLbereitstellen)
        Me.TabPage1.Controls.Add(Me.btn_InstallMySQLAdmintools)
        Me.TabPage1.Controls.Add(Me.btn_InstallService)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(503, 244)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Installation"
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(15, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Datenbankordner:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_DBFolder
        '
        Me.txt_DBFolder.Location = New System.Drawing.Point(155, 38)
        Me.txt_DBFolder.Name = "txt_DBFolder"
        Me.txt_DBFolder.Size = New System.Drawing.Size(292, 20)
        Me.txt_DBFolder.TabIndex = 7
        '
        'btn_SelectDBFolder
        '
        Me.btn_SelectDBFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SelectDBFolder.FlatAppearance.BorderSize = 0
        Me.btn_SelectDBFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SelectDBFolder.Location = New System.Drawing.Point(453, 36)
        Me.btn_SelectDBFolder.Name = "btn_SelectDBFolder"
        Me.btn_SelectDBFolder.Size = New System.Drawing.Size(30, 23)
        Me.btn_SelectDBFolder.TabIndex = 8
        Me.btn_SelectDBFolder.Text = "..."
        Me.btn_SelectDBFolder.UseVisualStyleBackColor = True
        '
        'UcWaitCircle3
        '
        Me.UcWaitCircle3.BackColor = System.Drawing.Color.Transparent
        Me.UcWaitCircle3.Location = New System.Drawing.Point(356, 100)
        Me.UcWaitCircle3.Name = "UcWaitCircle3"
        Me.UcWaitCircle3.Size = New System.Drawing.Size(30, 30)
        Me.UcWaitCircle3.TabIndex = 6
        Me.UcWaitCircle3.Visible = False
        '
        'grpbx_Dienst
        '
        Me.grpbx_Dienst.Controls.Add(Me.btn_StopService)
        Me.grpbx_Dienst.Controls.Add(Me.btn_StartService)
        Me.grpbx_Dienst.Controls.Add(Me.lbl_Status)
        Me.grpbx_Dienst.Controls.Add(Me.Label2)
        Me.grpbx_Dienst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grpbx_Dienst.Location = New System.Drawing.Point(9, 104)
        Me.grpbx_Dienst.Name = "grpbx_Dienst"
        Me.grpbx_Dienst.Size = New System.Drawing.Size(237, 90)
        Me.grpbx_Dienst.TabIndex = 5
        Me.grpbx_Dienst.TabStop = False
        Me.grpbx_Dienst.Text = "Dienst MYSQLPPK"
        '
        'btn_StopService
        '
        Me.btn_StopService.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StopService.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StopService.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StopService.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StopService.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StopService.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_StopService.Image = Nothing
        Me.btn_StopService.Location = New System.Drawing.Point(121, 56)
        Me.btn_StopService.Name = "btn_StopService"
        Me.btn_StopService.Size = New System.Drawing.Size(106, 23)
        Me.btn_StopService.TabIndex = 2
        Me.btn_StopService.Text = "Stop"
        '
        'btn_StartService
        '
        Me.btn_StartService.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartService.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartService.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartService.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartService.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartService.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_StartService.Image = Nothing
        Me.btn_StartService.Location = New System.Drawing.Point(9, 56)
        Me.btn_StartService.Name = "btn_StartService"
        Me.btn_StartService.Size = New System.Drawing.Size(106, 23)
        Me.btn_StartService.TabIndex = 2
        Me.btn_StartService.Text = "Start"
        '
        'lbl_Status
        '
        Me.lbl_Status.AutoSize = True
        Me.lbl_Status.Location = New System.Drawing.Point(45, 27)
        Me.lbl_Status.Name = "lbl_Status"
        Me.lbl_Status.Size = New System.Drawing.Size(38, 13)
        Me.lbl_Status.TabIndex = 1
        Me.lbl_Status.Text = "<wait>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Status:"
        '
        'btn_RemoveService
        '
        Me.btn_RemoveService.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_RemoveService.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_RemoveService.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_RemoveService.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_RemoveService.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_RemoveService.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_RemoveService.Image = Nothing
        Me.btn_RemoveService.Location = New System.Drawing.Point(271, 171)
        Me.btn_RemoveService.Name = "btn_RemoveService"
        Me.btn_RemoveService.Size = New System.Drawing.Size(214, 23)
        Me.btn_RemoveService.TabIndex = 4
        Me.btn_RemoveService.Text = "Dienst MYSQL entfernen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(15, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "MySQL (MYSQLPPK) Port:"
        '
        'txt_MySQLPort
        '
        Me.txt_MySQLPort.Location = New System.Drawing.Point(155, 13)
        Me.txt_MySQLPort.Name = "txt_MySQLPort"
        Me.txt_MySQLPort.Size = New System.Drawing.Size(91, 20)
        Me.txt_MySQLPort.TabIndex = 2
        Me.txt_MySQLPort.Text = "3309"
        '
        'btn_MySQLbereitstellen
        '
        Me.btn_MySQLbereitstellen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_MySQLbereitstellen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_MySQLbereitstellen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_MySQLbereitstellen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_MySQLbereitstellen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_MySQLbereitstellen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_MySQLbereitstellen.Image = Nothing
        Me.btn_MySQLbereitstellen.Location = New System.Drawing.Point(271, 11)
        Me.btn_MySQLbereitstellen.Name = "btn_MySQLbereitstellen"
        Me.btn_MySQLbereitstellen.Size = New System.Drawing.Size(214, 23)
        Me.btn_MySQLbereitstellen.TabIndex = 1
        Me.btn_MySQLbereitstellen.Text = "MySQL (MYSQLPPK) bereitstellen"
        '
        'btn_InstallMySQLAdmintools
        '
        Me.btn_InstallMySQLAdmintools.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_InstallMySQLAdmintools.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_InstallMySQLAdmintools.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_InstallMySQLAdmintools.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_InstallMySQLAdmintools.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_InstallMySQLAdmintools.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_InstallMySQLAdmintools.Image = Nothing
        Me.btn_InstallMySQLAdmintools.Location = New System.Drawing.Point(271, 66)
        Me.btn_InstallMySQLAdmintools.Name = "btn_InstallMySQLAdmintools"
        Me.btn_InstallMySQLAdmintools.Size = New System.Drawing.Size(214, 23)
        Me.btn_InstallMySQLAdmintools.TabIndex = 0
        Me.btn_InstallMySQLAdmintools.Text = "Install MySQL AdminTools"
        '
        'btn_InstallService
        '
        Me.btn_InstallService.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_InstallService.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_InstallService.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_InstallService.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_InstallService.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_InstallService.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_InstallService.Image = Nothing
        Me.btn_InstallService.Location = New System.Drawing.Point(271, 142)
        Me.btn_InstallService.Name = "btn_InstallService"
        Me.btn_InstallService.Size = New System.Drawing.Size(214, 23)
        Me.btn_InstallService.TabIndex = 4
        Me.btn_InstallService.Text = "Dienst MYSQLPPK installieren"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(503, 244)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Backup"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(12, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "MySQL-Backup (mysqldump)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.QButton1)
        Me.GroupBox2.Controls.Add(Me.btn_SaveAutoBackup)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txt_BackupFileAuto)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txt_BackupFolderAuto)
        Me.GroupBox2.Controls.Add(Me.btn_SelectFolderAuto)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 115)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(486, 120)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Backup automatisch (IxnoVan.exe /BACKUP)"
        '
        'QButton1
        '
        Me.QButton1.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QButton1.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QButton1.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QButton1.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.QButton1.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.QButton1.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QButton1.Image = Nothing
        Me.QButton1.Location = New System.Drawing.Point(362, 97)
        Me.QButton1.Name = "QButton1"
        Me.QButton1.Size = New System.Drawing.Size(118, 23)
        Me.QButton1.TabIndex = 7
        Me.QButton1.Text = "Backup testen"
        '
        'btn_SaveAutoBackup
        '
        Me.btn_SaveAutoBackup.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SaveAutoBackup.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SaveAutoBackup.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SaveAutoBackup.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SaveAutoBackup.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SaveAutoBackup.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_SaveAutoBackup.Image = Nothing
        Me.btn_SaveAutoBackup.Location = New System.Drawing.Point(405, 70)
        Me.btn_SaveAutoBackup.Name = "btn_SaveAutoBackup"
        Me.btn_SaveAutoBackup.Size = New System.Drawing.Size(75, 23)
        Me.btn_SaveAutoBackup.TabIndex = 3
        Me.btn_SaveAutoBackup.Text = "Speichern"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(51, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 44)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Der Name wird folgendermaßen erweitert: Datei_JJJJMMTT_HHMMSS.sql" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Datei:"
        '
        'txt_BackupFileAuto
        '
        Me.txt_BackupFileAuto.Location = New System.Drawing.Point(54, 47)
        Me.txt_BackupFileAuto.Name = "txt_BackupFileAuto"
        Me.txt_BackupFileAuto.Size = New System.Drawing.Size(390, 20)
        Me.txt_BackupFileAuto.TabIndex = 3
        Me.txt_BackupFileAuto.Text = "IxnoVan_Backup"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Ordner:"
        '
        'txt_BackupFolderAuto
        '
        Me.txt_BackupFolderAuto.Location = New System.Drawing.Point(54, 21)
        Me.txt_BackupFolderAuto.Name = "txt_BackupFolderAuto"
        Me.txt_BackupFolderAuto.Size = New System.Drawing.Size(390, 20)
        Me.txt_BackupFolderAuto.TabIndex = 0
        '
        'btn_SelectFolderAuto
        '
        Me.btn_SelectFolderAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SelectFolderAuto.FlatAppearance.BorderSize = 0
        Me.btn_SelectFolderAuto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SelectFolderAuto.Location = New System.Drawing.Point(450, 19)
        Me.btn_SelectFolderAuto.Name = "btn_SelectFolderAuto"
        Me.btn_SelectFolderAuto.Size = New System.Drawing.Size(30, 23)
        Me.btn_SelectFolderAuto.TabIndex = 2
        Me.btn_SelectFolderAuto.Text = "..."
        Me.btn_SelectFolderAuto.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UcWaitCircle2)
        Me.GroupBox1.Controls.Add(Me.btn_StartBackup)
        Me.GroupBox1.Controls.Add(Me.txt_BackupFileManuell)
        Me.GroupBox1.Controls.Add(Me.btn_SelectManuelFile)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(486, 48)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Backup manuell"
        '
        'UcWaitCircle2
        '
        Me.UcWaitCircle2.BackColor = System.Drawing.Color.Transparent
        Me.UcWaitCircle2.Location = New System.Drawing.Point(362, 13)
        Me.UcWaitCircle2.Name = "UcWaitCircle2"
        Me.UcWaitCircle2.Size = New System.Drawing.Size(30, 30)
        Me.UcWaitCircle2.TabIndex = 6
        Me.UcWaitCircle2.Visible = False
        '
        'btn_StartBackup
        '
        Me.btn_StartBackup.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartBackup.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartBackup.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartBackup.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartBackup.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartBackup.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_StartBackup.Image = Nothing
        Me.btn_StartBackup.Location = New System.Drawing.Point(405, 17)
        Me.btn_StartBackup.Name = "btn_StartBackup"
        Me.btn_StartBackup.Size = New System.Drawing.Size(75, 23)
        Me.btn_StartBackup.TabIndex = 3
        Me.btn_StartBackup.Text = "Start"
        '
        'txt_BackupFileManuell
        '
        Me.txt_BackupFileManuell.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BackupFileManuell.Location = New System.Drawing.Point(6, 19)
        Me.txt_BackupFileManuell.Name = "txt_BackupFileManuell"
        Me.txt_BackupFileManuell.Size = New System.Drawing.Size(345, 20)
        Me.txt_BackupFileManuell.TabIndex = 0
        '
        'btn_SelectManuelFile
        '
        Me.btn_SelectManuelFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SelectManuelFile.FlatAppearance.BorderSize = 0
        Me.btn_SelectManuelFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SelectManuelFile.Location = New System.Drawing.Point(357, 17)
        Me.btn_SelectManuelFile.Name = "btn_SelectManuelFile"
        Me.btn_SelectManuelFile.Size = New System.Drawing.Size(30, 23)
        Me.btn_SelectManuelFile.TabIndex = 2
        Me.btn_SelectManuelFile.Text = "..."
        Me.btn_SelectManuelFile.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.pb_Convertierung)
        Me.TabPage3.Controls.Add(Me.cbx_Umlautkonvertierung)
        Me.TabPage3.Controls.Add(Me.txt_RestoreFile)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.btn_StartImport)
        Me.TabPage3.Controls.Add(Me.UcWaitCircle1)
        Me.TabPage3.Controls.Add(Me.btn_selectRestoreFile)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(503, 244)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Restore"
        '
        'pb_Convertierung
        '
        Me.pb_Convertierung.Location = New System.Drawing.Point(21, 196)
        Me.pb_Convertierung.Name = "pb_Convertierung"
        Me.pb_Convertierung.Size = New System.Drawing.Size(119, 11)
        Me.pb_Convertierung.TabIndex = 4
        Me.pb_Convertierung.Visible = False
        '
        'cbx_Umlautkonvertierung
        '
        Me.cbx_Umlautkonvertierung.AutoSize = True
        Me.cbx_Umlautkonvertierung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Umlautkonvertierung.Location = New System.Drawing.Point(21, 173)
        Me.cbx_Umlautkonvertierung.Name = "cbx_Umlautkonvertierung"
        Me.cbx_Umlautkonvertierung.Size = New System.Drawing.Size(257, 17)
        Me.cbx_Umlautkonvertierung.TabIndex = 3
        Me.cbx_Umlautkonvertierung.Text = "Umlautkonvertierung vor dem Import durchführen"
        Me.cbx_Umlautkonvertierung.UseVisualStyleBackColor = True
        '
        'txt_RestoreFile
        '
        Me.txt_RestoreFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RestoreFile.Location = New System.Drawing.Point(21, 146)
        Me.txt_RestoreFile.Name = "txt_RestoreFile"
        Me.txt_RestoreFile.Size = New System.Drawing.Size(359, 20)
        Me.txt_RestoreFile.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(18, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(445, 111)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'btn_StartImport
        '
        Me.btn_StartImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_StartImport.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartImport.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartImport.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_StartImport.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartImport.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_StartImport.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_StartImport.Image = Nothing
        Me.btn_StartImport.Location = New System.Drawing.Point(418, 144)
        Me.btn_StartImport.Name = "btn_StartImport"
        Me.btn_StartImport.Size = New System.Drawing.Size(75, 23)
        Me.btn_StartImport.TabIndex = 0
        Me.btn_StartImport.Text = "Start Import"
        '
        'UcWaitCircle1
        '
        Me.UcWaitCircle1.BackColor = System.Drawing.Color.Transparent
        Me.UcWaitCircle1.Location = New System.Drawing.Point(381, 141)
        Me.UcWaitCircle1.Name = "UcWaitCircle1"
        Me.UcWaitCircle1.Size = New System.Drawing.Size(30, 30)
        Me.UcWaitCircle1.TabIndex = 5
        Me.UcWaitCircle1.Visible = False
        '
        'btn_selectRestoreFile
        '
        Me.btn_selectRestoreFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_selectRestoreFile.FlatAppearance.BorderSize = 0
        Me.btn_selectRestoreFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_selectRestoreFile.Location = New System.Drawing.Point(382, 144)
        Me.btn_selectRestoreFile.Name = "btn_selectRestoreFile"
        Me.btn_selectRestoreFile.Size = New System.Drawing.Size(30, 23)
        Me.btn_selectRestoreFile.TabIndex = 2
        Me.btn_selectRestoreFile.Text = "..."
        Me.btn_selectRestoreFile.UseVisualStyleBackColor = True
        '
        'Timer_checkService
        '
        Me.Timer_checkService.Enabled = True
        Me.Timer_checkService.Interval = 250
        '
        'll_Restore
        '
        Me.ll_Restore.AutoSize = True
        Me.ll_Restore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ll_Restore.Location = New System.Drawing.Point(3, 185)
        Me.ll_Restore.Name = "ll_Restore"
        Me.ll_Restore.Size = New System.Drawing.Size(56, 16)
        Me.ll_Restore.TabIndex = 1
        Me.ll_Restore.TabStop = True
        Me.ll_Restore.Text = "Restore"
        '
        'll_Backup
        '
        Me.ll_Backup.AutoSize = True
        Me.ll_Backup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ll_Backup.Location = New System.Drawing.Point(3, 158)
        Me.ll_Backup.Name = "ll_Backup"
        Me.ll_Backup.Size = New System.Drawing.Size(54, 16)
        Me.ll_Backup.TabIndex = 1
        Me.ll_Backup.TabStop = True
        Me.ll_Backup.Text = "Backup"
        '
        'll_Installation
        '
        Me.ll_Installation.AutoSize = True
        Me.ll_Installation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ll_Installation.Location = New System.Drawing.Point(3, 133)
        Me.ll_Installation.Name = "ll_Installation"
        Me.ll_Installation.Size = New System.Drawing.Size(71, 16)
        Me.ll_Installation.TabIndex = 1
        Me.ll_Installation.TabStop = True
        Me.ll_Installation.Text = "Installation"
        '
        'btn_close
        '
        Me.btn_close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_close.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_close.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_close.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_close.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_close.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_close.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_close.Image = Nothing
        Me.btn_close.Location = New System.Drawing.Point(517, 387)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 4
        Me.btn_close.Text = "Schliessen"
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(78, 110)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(526, 27)
        Me.Panel2.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(78, 373)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(512, 10)
        Me.Panel1.TabIndex = 7
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(78, 135)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(11, 241)
        Me.Panel3.TabIndex = 8
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(586, 134)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(11, 241)
        Me.Panel4.TabIndex = 9
        '
        'Form_MySQLAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 422)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ll_Restore)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.ll_Backup)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ll_Installation)
        Me.MinimumSize = New System.Drawing.Size(510, 297)
        Me.Name = "Form_MySQLAdmin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MYSQLPPK Administrator"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.grpbx_Dienst.ResumeLayout(False)
        Me.grpbx_Dienst.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btn_MySQLbereitstellen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_InstallMySQLAdmintools As Qios.DevSuite.Components.QButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQLPort As System.Windows.Forms.TextBox
    Friend WithEvents grpbx_Dienst As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Status As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_RemoveService As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_InstallService As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_StopService As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_StartService As Qios.DevSuite.Components.QButton
    Friend WithEvents Timer_checkService As System.Windows.Forms.Timer
    Friend WithEvents btn_close As Qios.DevSuite.Components.QButton
    Friend WithEvents txt_BackupFileManuell As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_SelectManuelFile As System.Windows.Forms.Button
    Friend WithEvents btn_StartBackup As Qios.DevSuite.Components.QButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_BackupFolderAuto As System.Windows.Forms.TextBox
    Friend WithEvents btn_SelectFolderAuto As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_BackupFileAuto As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_SaveAutoBackup As Qios.DevSuite.Components.QButton
    Friend WithEvents txt_RestoreFile As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_selectRestoreFile As System.Windows.Forms.Button
    Friend WithEvents btn_StartImport As Qios.DevSuite.Components.QButton
    Friend WithEvents ll_Restore As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_Backup As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_Installation As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbx_Umlautkonvertierung As System.Windows.Forms.CheckBox
    Friend WithEvents pb_Convertierung As System.Windows.Forms.ProgressBar
    Friend WithEvents UcWaitCircle1 As SolvaNex.ucWaitCircle
    Friend WithEvents UcWaitCircle2 As SolvaNex.ucWaitCircle
    Friend WithEvents UcWaitCircle3 As SolvaNex.ucWaitCircle
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_DBFolder As System.Windows.Forms.TextBox
    Friend WithEvents btn_SelectDBFolder As System.Windows.Forms.Button
    Friend WithEvents QButton1 As Qios.DevSuite.Components.QButton
End Class
