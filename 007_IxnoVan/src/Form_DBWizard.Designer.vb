<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_DBWizard
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_DBWizard))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_weiter = New Qios.DevSuite.Components.QButton
        Me.rbtn_Einzelplatz = New System.Windows.Forms.RadioButton
        Me.rbtn_Server = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TP1 = New System.Windows.Forms.TabPage
        Me.rbtn_manuell = New System.Windows.Forms.RadioButton
        Me.rbtn_Client = New System.Windows.Forms.RadioButton
        Me.TP2 = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.btn_erwEinst = New Qios.DevSuite.Components.QButton
        Me.TP3 = New System.Windows.Forms.TabPage
        Me.Label12 = New System.Windows.Forms.Label
        Me.txt_DBFolder = New System.Windows.Forms.TextBox
        Me.btn_SelectDBFolder = New System.Windows.Forms.Button
        Me.cbx_AdminTools = New System.Windows.Forms.CheckBox
        Me.lbl_Mysql = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_MySQL_Port = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_MySQL_Pass = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_MySQL_User = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_MySQL_Katalog = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_MySQL_Host = New System.Windows.Forms.TextBox
        Me.TP4 = New System.Windows.Forms.TabPage
        Me.cbx_CreateShare = New System.Windows.Forms.CheckBox
        Me.lbl_ShareFolder = New System.Windows.Forms.Label
        Me.lbl_ShareName = New System.Windows.Forms.Label
        Me.txt_ShareFolder = New System.Windows.Forms.TextBox
        Me.txt_FreigabeName = New System.Windows.Forms.TextBox
        Me.lbl_Server = New System.Windows.Forms.Label
        Me.txt_Server = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TP5 = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbox_Install = New System.Windows.Forms.ListBox
        Me.TP98 = New System.Windows.Forms.TabPage
        Me.TP99 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_back = New Qios.DevSuite.Components.QButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TP1.SuspendLayout()
        Me.TP2.SuspendLayout()
        Me.TP3.SuspendLayout()
        Me.TP4.SuspendLayout()
        Me.TP5.SuspendLayout()
        Me.TP99.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(628, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Einstellungen vorbereiten"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(584, 83)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Herzlich willkommen bei IxnoVan. Dieser Assistent führt Sie durch die wichtigste" & _
            "n Einstellungen um sofort mit der Arbeit beginnen zu können." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bitte wählen Sie eine der angegeben" & _
            "en Optionen:"
        '
        'btn_weiter
        '
        Me.btn_weiter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_weiter.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_weiter.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_weiter.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_weiter.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_weiter.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_weiter.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_weiter.Enabled = False
        Me.btn_weiter.Image = Nothing
        Me.btn_weiter.Location = New System.Drawing.Point(541, 441)
        Me.btn_weiter.Name = "btn_weiter"
        Me.btn_weiter.Size = New System.Drawing.Size(75, 23)
        Me.btn_weiter.TabIndex = 1
        Me.btn_weiter.Text = "Weiter"
        '
        'rbtn_Einzelplatz
        '
        Me.rbtn_Einzelplatz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtn_Einzelplatz.Enabled = False
        Me.rbtn_Einzelplatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Einzelplatz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rbtn_Einzelplatz.Location = New System.Drawing.Point(66, 182)
        Me.rbtn_Einzelplatz.Name = "rbtn_Einzelplatz"
        Me.rbtn_Einzelplatz.Size = New System.Drawing.Size(469, 43)
        Me.rbtn_Einzelplatz.TabIndex = 2
        Me.rbtn_Einzelplatz.Text = "Einzelplatz (Access DB)"
        Me.rbtn_Einzelplatz.UseVisualStyleBackColor = True
        Me.rbtn_Einzelplatz.Visible = False
        '
        'rbtn_Server
        '
        Me.rbtn_Server.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtn_Server.Checked = True
        Me.rbtn_Server.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Server.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rbtn_Server.Location = New System.Drawing.Point(66, 100)
        Me.rbtn_Server.Name = "rbtn_Server"
        Me.rbtn_Server.Size = New System.Drawing.Size(469, 43)
        Me.rbtn_Server.TabIndex = 2
        Me.rbtn_Server.TabStop = True
        Me.rbtn_Server.Text = "Server oder Einzelplatz (MySQL)"
        Me.rbtn_Server.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 279)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(584, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Alle Einstellungen können später noch geändert werden."
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TP1)
        Me.TabControl1.Controls.Add(Me.TP2)
        Me.TabControl1.Controls.Add(Me.TP3)
        Me.TabControl1.Controls.Add(Me.TP4)
        Me.TabControl1.Controls.Add(Me.TP5)
        Me.TabControl1.Controls.Add(Me.TP98)
        Me.TabControl1.Controls.Add(Me.TP99)
        Me.TabControl1.Location = New System.Drawing.Point(12, 105)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(604, 335)
        Me.TabControl1.TabIndex = 5
        '
        'TP1
        '
        Me.TP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TP1.Controls.Add(Me.Label2)
        Me.TP1.Controls.Add(Me.rbtn_manuell)
        Me.TP1.Controls.Add(Me.rbtn_Einzelplatz)
        Me.TP1.Controls.Add(Me.rbtn_Client)
        Me.TP1.Controls.Add(Me.rbtn_Server)
        Me.TP1.Controls.Add(Me.Label1)
        Me.TP1.Location = New System.Drawing.Point(4, 22)
        Me.TP1.Name = "TP1"
        Me.TP1.Padding = New System.Windows.Forms.Padding(3)
        Me.TP1.Size = New System.Drawing.Size(596, 309)
        Me.TP1.TabIndex = 0
        Me.TP1.Text = "TP1"
        '
        'rbtn_manuell
        '
        Me.rbtn_manuell.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtn_manuell.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_manuell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rbtn_manuell.Location = New System.Drawing.Point(66, 225)
        Me.rbtn_manuell.Name = "rbtn_manuell"
        Me.rbtn_manuell.Size = New System.Drawing.Size(469, 43)
        Me.rbtn_manuell.TabIndex = 2
        Me.rbtn_manuell.Text = "Manuell - Erweiterte Einstellungen"
        Me.rbtn_manuell.UseVisualStyleBackColor = True
        '
        'rbtn_Client
        '
        Me.rbtn_Client.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtn_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Client.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rbtn_Client.Location = New System.Drawing.Point(66, 139)
        Me.rbtn_Client.Name = "rbtn_Client"
        Me.rbtn_Client.Size = New System.Drawing.Size(469, 43)
        Me.rbtn_Client.TabIndex = 2
        Me.rbtn_Client.Text = "Zusätzlicher Arbeitsplatz (MySQL)"
        Me.rbtn_Client.UseVisualStyleBackColor = True
        '
        'TP2
        '
        Me.TP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TP2.Controls.Add(Me.Label10)
        Me.TP2.Controls.Add(Me.btn_erwEinst)
        Me.TP2.Location = New System.Drawing.Point(4, 22)
        Me.TP2.Name = "TP2"
        Me.TP2.Size = New System.Drawing.Size(596, 309)
        Me.TP2.TabIndex = 1
        Me.TP2.Text = "TP2"
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(9, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(531, 38)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "In den 'Erweiterten Einstellungen' können alle nötigen Einstellungen für jede Art" & _
            " der Datenbankanbindung eingetragen werden."
        '
        'btn_erwEinst
        '
        Me.btn_erwEinst.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_erwEinst.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_erwEinst.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_erwEinst.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_erwEinst.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_erwEinst.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_erwEinst.Image = Nothing
        Me.btn_erwEinst.Location = New System.Drawing.Point(83, 123)
        Me.btn_erwEinst.Name = "btn_erwEinst"
        Me.btn_erwEinst.Size = New System.Drawing.Size(186, 23)
        Me.btn_erwEinst.TabIndex = 3
        Me.btn_erwEinst.Text = "Erweiterte Einstellungen..."
        '
        'TP3
        '
        Me.TP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TP3.Controls.Add(Me.Label12)
        Me.TP3.Controls.Add(Me.txt_DBFolder)
        Me.TP3.Controls.Add(Me.btn_SelectDBFolder)
        Me.TP3.Controls.Add(Me.cbx_AdminTools)
        Me.TP3.Controls.Add(Me.lbl_Mysql)
        Me.TP3.Controls.Add(Me.Label5)
        Me.TP3.Controls.Add(Me.txt_MySQL_Port)
        Me.TP3.Controls.Add(Me.Label4)
        Me.TP3.Controls.Add(Me.txt_MySQL_Pass)
        Me.TP3.Controls.Add(Me.Label6)
        Me.TP3.Controls.Add(Me.txt_MySQL_User)
        Me.TP3.Controls.Add(Me.Label7)
        Me.TP3.Controls.Add(Me.txt_MySQL_Katalog)
        Me.TP3.Controls.Add(Me.Label8)
        Me.TP3.Controls.Add(Me.txt_MySQL_Host)
        Me.TP3.Location = New System.Drawing.Point(4, 22)
        Me.TP3.Name = "TP3"
        Me.TP3.Size = New System.Drawing.Size(596, 309)
        Me.TP3.TabIndex = 2
        Me.TP3.Text = "TP3"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(8, 195)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "DB Ordner:"
        '
        'txt_DBFolder
        '
        Me.txt_DBFolder.Location = New System.Drawing.Point(69, 192)
        Me.txt_DBFolder.Name = "txt_DBFolder"
        Me.txt_DBFolder.Size = New System.Drawing.Size(285, 20)
        Me.txt_DBFolder.TabIndex = 42
        '
        'btn_SelectDBFolder
        '
        Me.btn_SelectDBFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SelectDBFolder.FlatAppearance.BorderSize = 0
        Me.btn_SelectDBFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SelectDBFolder.Location = New System.Drawing.Point(351, 192)
        Me.btn_SelectDBFolder.Name = "btn_SelectDBFolder"
        Me.btn_SelectDBFolder.Size = New System.Drawing.Size(30, 23)
        Me.btn_SelectDBFolder.TabIndex = 43
        Me.btn_SelectDBFolder.Text = "..."
        Me.btn_SelectDBFolder.UseVisualStyleBackColor = True
        '
        'cbx_AdminTools
        '
        Me.cbx_AdminTools.AutoSize = True
        Me.cbx_AdminTools.Checked = True
        Me.cbx_AdminTools.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_AdminTools.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_AdminTools.Location = New System.Drawing.Point(69, 232)
        Me.cbx_AdminTools.Name = "cbx_AdminTools"
        Me.cbx_AdminTools.Size = New System.Drawing.Size(167, 17)
        Me.cbx_AdminTools.TabIndex = 41
        Me.cbx_AdminTools.Text = "MySQL Admintools installieren"
        Me.cbx_AdminTools.UseVisualStyleBackColor = True
        '
        'lbl_Mysql
        '
        Me.lbl_Mysql.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Mysql.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mysql.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Mysql.Location = New System.Drawing.Point(20, 28)
        Me.lbl_Mysql.Name = "lbl_Mysql"
        Me.lbl_Mysql.Size = New System.Drawing.Size(531, 83)
        Me.lbl_Mysql.TabIndex = 40
        Me.lbl_Mysql.Text = "Der MYSQL-Serverdienst wird auf diesem Computer eingerichtet." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dienstname: MYSQLPPK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Startart:" & _
            " Automatisch"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(38, 169)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Port:"
        '
        'txt_MySQL_Port
        '
        Me.txt_MySQL_Port.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_Port.Enabled = False
        Me.txt_MySQL_Port.Location = New System.Drawing.Point(69, 166)
        Me.txt_MySQL_Port.Name = "txt_MySQL_Port"
        Me.txt_MySQL_Port.Size = New System.Drawing.Size(312, 20)
        Me.txt_MySQL_Port.TabIndex = 32
        Me.txt_MySQL_Port.Text = "3309"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(393, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Passwort:"
        '
        'txt_MySQL_Pass
        '
        Me.txt_MySQL_Pass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_Pass.Enabled = False
        Me.txt_MySQL_Pass.Location = New System.Drawing.Point(446, 140)
        Me.txt_MySQL_Pass.Name = "txt_MySQL_Pass"
        Me.txt_MySQL_Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_MySQL_Pass.Size = New System.Drawing.Size(100, 20)
        Me.txt_MySQL_Pass.TabIndex = 34
        Me.txt_MySQL_Pass.Text = "root"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(413, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "User:"
        '
        'txt_MySQL_User
        '
        Me.txt_MySQL_User.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_User.Enabled = False
        Me.txt_MySQL_User.Location = New System.Drawing.Point(446, 114)
        Me.txt_MySQL_User.Name = "txt_MySQL_User"
        Me.txt_MySQL_User.Size = New System.Drawing.Size(100, 20)
        Me.txt_MySQL_User.TabIndex = 33
        Me.txt_MySQL_User.Text = "root"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(19, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Katalog:"
        '
        'txt_MySQL_Katalog
        '
        Me.txt_MySQL_Katalog.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_Katalog.Enabled = False
        Me.txt_MySQL_Katalog.Location = New System.Drawing.Point(69, 140)
        Me.txt_MySQL_Katalog.Name = "txt_MySQL_Katalog"
        Me.txt_MySQL_Katalog.Size = New System.Drawing.Size(312, 20)
        Me.txt_MySQL_Katalog.TabIndex = 31
        Me.txt_MySQL_Katalog.Text = "PPKalender"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(24, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Server:"
        '
        'txt_MySQL_Host
        '
        Me.txt_MySQL_Host.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_MySQL_Host.Enabled = False
        Me.txt_MySQL_Host.Location = New System.Drawing.Point(69, 114)
        Me.txt_MySQL_Host.Name = "txt_MySQL_Host"
        Me.txt_MySQL_Host.Size = New System.Drawing.Size(312, 20)
        Me.txt_MySQL_Host.TabIndex = 30
        Me.txt_MySQL_Host.Text = "localhost"
        '
        'TP4
        '
        Me.TP4.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TP4.Controls.Add(Me.cbx_CreateShare)
        Me.TP4.Controls.Add(Me.lbl_ShareFolder)
        Me.TP4.Controls.Add(Me.lbl_ShareName)
        Me.TP4.Controls.Add(Me.txt_ShareFolder)
        Me.TP4.Controls.Add(Me.txt_FreigabeName)
        Me.TP4.Controls.Add(Me.lbl_Server)
        Me.TP4.Controls.Add(Me.txt_Server)
        Me.TP4.Controls.Add(Me.Label11)
        Me.TP4.Location = New System.Drawing.Point(4, 22)
        Me.TP4.Name = "TP4"
        Me.TP4.Size = New System.Drawing.Size(596, 309)
        Me.TP4.TabIndex = 3
        Me.TP4.Text = "TP4"
        '
        'cbx_CreateShare
        '
        Me.cbx_CreateShare.Checked = True
        Me.cbx_CreateShare.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_CreateShare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_CreateShare.Location = New System.Drawing.Point(109, 127)
        Me.cbx_CreateShare.Name = "cbx_CreateShare"
        Me.cbx_CreateShare.Size = New System.Drawing.Size(216, 37)
        Me.cbx_CreateShare.TabIndex = 40
        Me.cbx_CreateShare.Text = "Freigabe erstellen. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zugriffsrechte: JEDER hat Vollzugriff"
        Me.cbx_CreateShare.UseVisualStyleBackColor = True
        '
        'lbl_ShareFolder
        '
        Me.lbl_ShareFolder.AutoSize = True
        Me.lbl_ShareFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_ShareFolder.Location = New System.Drawing.Point(22, 220)
        Me.lbl_ShareFolder.Name = "lbl_ShareFolder"
        Me.lbl_ShareFolder.Size = New System.Drawing.Size(83, 13)
        Me.lbl_ShareFolder.TabIndex = 39
        Me.lbl_ShareFolder.Text = "FreigabeOrdner:"
        '
        'lbl_ShareName
        '
        Me.lbl_ShareName.AutoSize = True
        Me.lbl_ShareName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_ShareName.Location = New System.Drawing.Point(26, 194)
        Me.lbl_ShareName.Name = "lbl_ShareName"
        Me.lbl_ShareName.Size = New System.Drawing.Size(79, 13)
        Me.lbl_ShareName.TabIndex = 39
        Me.lbl_ShareName.Text = "FreigabeName:"
        '
        'txt_ShareFolder
        '
        Me.txt_ShareFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ShareFolder.Location = New System.Drawing.Point(109, 217)
        Me.txt_ShareFolder.Name = "txt_ShareFolder"
        Me.txt_ShareFolder.Size = New System.Drawing.Size(353, 20)
        Me.txt_ShareFolder.TabIndex = 38
        '
        'txt_FreigabeName
        '
        Me.txt_FreigabeName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FreigabeName.Enabled = False
        Me.txt_FreigabeName.Location = New System.Drawing.Point(109, 191)
        Me.txt_FreigabeName.Name = "txt_FreigabeName"
        Me.txt_FreigabeName.Size = New System.Drawing.Size(353, 20)
        Me.txt_FreigabeName.TabIndex = 38
        '
        'lbl_Server
        '
        Me.lbl_Server.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Server.Location = New System.Drawing.Point(25, 168)
        Me.lbl_Server.Name = "lbl_Server"
        Me.lbl_Server.Size = New System.Drawing.Size(79, 13)
        Me.lbl_Server.TabIndex = 37
        Me.lbl_Server.Text = "Server:"
        Me.lbl_Server.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txt_Server
        '
        Me.txt_Server.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Server.Enabled = False
        Me.txt_Server.Location = New System.Drawing.Point(109, 165)
        Me.txt_Server.Name = "txt_Server"
        Me.txt_Server.Size = New System.Drawing.Size(353, 20)
        Me.txt_Server.TabIndex = 36
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(5, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(531, 108)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Netzwerkfreigabe:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Die Clients benötigen Zugriff au" & _
            "f den Programmordner von IxnoVan-Server." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bitte prüfen Sie die angegeben" & _
            "e IP-Adresse und korrigieren Sie diese wenn nötig."
        '
        'TP5
        '
        Me.TP5.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TP5.Controls.Add(Me.Label9)
        Me.TP5.Controls.Add(Me.lbox_Install)
        Me.TP5.Location = New System.Drawing.Point(4, 22)
        Me.TP5.Name = "TP5"
        Me.TP5.Size = New System.Drawing.Size(596, 309)
        Me.TP5.TabIndex = 4
        Me.TP5.Text = "TP5"
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(9, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(525, 20)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Einrichtungsfortschritt:"
        '
        'lbox_Install
        '
        Me.lbox_Install.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbox_Install.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbox_Install.FormattingEnabled = True
        Me.lbox_Install.ItemHeight = 18
        Me.lbox_Install.Location = New System.Drawing.Point(9, 62)
        Me.lbox_Install.Name = "lbox_Install"
        Me.lbox_Install.Size = New System.Drawing.Size(577, 238)
        Me.lbox_Install.TabIndex = 4
        '
        'TP98
        '
        Me.TP98.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TP98.Location = New System.Drawing.Point(4, 22)
        Me.TP98.Name = "TP98"
        Me.TP98.Size = New System.Drawing.Size(596, 309)
        Me.TP98.TabIndex = 6
        Me.TP98.Text = "TP98"
        '
        'TP99
        '
        Me.TP99.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.TP99.Controls.Add(Me.Label3)
        Me.TP99.Location = New System.Drawing.Point(4, 22)
        Me.TP99.Name = "TP99"
        Me.TP99.Size = New System.Drawing.Size(596, 309)
        Me.TP99.TabIndex = 5
        Me.TP99.Text = "TP99"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(14, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(464, 92)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Vielen Dank. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Die gewählten Einstellungen wurden gespeichert. " & Global.Microsoft.VisualBasic.ChrW(13) & _
            Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Klicken Sie auf ""Fertig"" um IxnoVan zu starten."
        '
        'btn_back
        '
        Me.btn_back.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_back.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_back.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_back.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_back.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_back.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_back.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_back.Image = Nothing
        Me.btn_back.Location = New System.Drawing.Point(12, 441)
        Me.btn_back.Name = "btn_back"
        Me.btn_back.Size = New System.Drawing.Size(75, 23)
        Me.btn_back.TabIndex = 7
        Me.btn_back.Text = "Zurück"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Location = New System.Drawing.Point(0, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(628, 27)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Location = New System.Drawing.Point(0, 432)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(628, 10)
        Me.Panel2.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Location = New System.Drawing.Point(0, 130)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(19, 303)
        Me.Panel3.TabIndex = 10
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Location = New System.Drawing.Point(608, 129)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(19, 303)
        Me.Panel4.TabIndex = 11
        '
        'Form_DBWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(628, 476)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btn_weiter)
        Me.Controls.Add(Me.btn_back)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_DBWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen vorbereiten"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TP1.ResumeLayout(False)
        Me.TP2.ResumeLayout(False)
        Me.TP3.ResumeLayout(False)
        Me.TP3.PerformLayout()
        Me.TP4.ResumeLayout(False)
        Me.TP4.PerformLayout()
        Me.TP5.ResumeLayout(False)
        Me.TP99.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_weiter As Qios.DevSuite.Components.QButton
    Friend WithEvents rbtn_Einzelplatz As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_Server As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP1 As System.Windows.Forms.TabPage
    Friend WithEvents TP2 As System.Windows.Forms.TabPage
    Friend WithEvents TP3 As System.Windows.Forms.TabPage
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents TP5 As System.Windows.Forms.TabPage
    Friend WithEvents TP99 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_erwEinst As Qios.DevSuite.Components.QButton
    Friend WithEvents rbtn_Client As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_manuell As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Mysql As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQL_Port As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQL_Pass As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQL_User As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQL_Katalog As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_MySQL_Host As System.Windows.Forms.TextBox
    Friend WithEvents btn_back As Qios.DevSuite.Components.QButton
    Friend WithEvents TP98 As System.Windows.Forms.TabPage
    Friend WithEvents cbx_AdminTools As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbox_Install As System.Windows.Forms.ListBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbx_CreateShare As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_ShareName As System.Windows.Forms.Label
    Friend WithEvents txt_FreigabeName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Server As System.Windows.Forms.Label
    Friend WithEvents txt_Server As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ShareFolder As System.Windows.Forms.Label
    Friend WithEvents txt_ShareFolder As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txt_DBFolder As System.Windows.Forms.TextBox
    Friend WithEvents btn_SelectDBFolder As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
