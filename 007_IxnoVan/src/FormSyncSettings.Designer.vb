<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSyncSettings
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSyncSettings))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.cbx_SyncAktiv = New System.Windows.Forms.CheckBox
        Me.Combo_KalRess = New Qios.DevSuite.Components.QComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Combo_OutlookKal = New Qios.DevSuite.Components.QComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_Cancel = New Qios.DevSuite.Components.QButton
        Me.btn_Save = New Qios.DevSuite.Components.QButton
        Me.Combo_ZeitZ = New Qios.DevSuite.Components.QComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Combo_ZeitV = New Qios.DevSuite.Components.QComboBox
        Me.cbx_QMedPatSync = New System.Windows.Forms.CheckBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Panel_SyncSettings = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel_SyncSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(474, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Outlook Synchronisation"
        '
        'cbx_SyncAktiv
        '
        Me.cbx_SyncAktiv.AutoSize = True
        Me.cbx_SyncAktiv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_SyncAktiv.Location = New System.Drawing.Point(18, 145)
        Me.cbx_SyncAktiv.Name = "cbx_SyncAktiv"
        Me.cbx_SyncAktiv.Size = New System.Drawing.Size(167, 17)
        Me.cbx_SyncAktiv.TabIndex = 0
        Me.cbx_SyncAktiv.Text = "Outlook Synchronisation aktiv"
        Me.cbx_SyncAktiv.UseVisualStyleBackColor = True
        '
        'Combo_KalRess
        '
        Me.Combo_KalRess.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_KalRess.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Combo_KalRess.Location = New System.Drawing.Point(13, 25)
        Me.Combo_KalRess.Name = "Combo_KalRess"
        Me.Combo_KalRess.Size = New System.Drawing.Size(157, 21)
        Me.Combo_KalRess.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Kalender Ressource"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(179, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "synchronisieren mit"
        '
        'Combo_OutlookKal
        '
        Me.Combo_OutlookKal.Enabled = False
        Me.Combo_OutlookKal.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_OutlookKal.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Combo_OutlookKal.Location = New System.Drawing.Point(281, 25)
        Me.Combo_OutlookKal.Name = "Combo_OutlookKal"
        Me.Combo_OutlookKal.Size = New System.Drawing.Size(163, 21)
        Me.Combo_OutlookKal.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(281, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Outlook Kalender"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Cancel.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Cancel.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Cancel.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Cancel.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Cancel.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Cancel.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Cancel.Image = Nothing
        Me.btn_Cancel.Location = New System.Drawing.Point(373, 344)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(89, 23)
        Me.btn_Cancel.TabIndex = 6
        Me.btn_Cancel.Text = "Abbrechen"
        '
        'btn_Save
        '
        Me.btn_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Save.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Save.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Save.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Save.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Save.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Save.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Save.Image = Nothing
        Me.btn_Save.Location = New System.Drawing.Point(278, 344)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(89, 23)
        Me.btn_Save.TabIndex = 8
        Me.btn_Save.Text = "Speichern"
        '
        'Combo_ZeitZ
        '
        Me.Combo_ZeitZ.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitZ.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Combo_ZeitZ.Items.AddRange(New Object() {"1 Woche", "1 Monat", "3 Monate", "Alles"})
        Me.Combo_ZeitZ.Location = New System.Drawing.Point(6, 33)
        Me.Combo_ZeitZ.Name = "Combo_ZeitZ"
        Me.Combo_ZeitZ.Size = New System.Drawing.Size(158, 21)
        Me.Combo_ZeitZ.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Combo_ZeitV)
        Me.GroupBox1.Controls.Add(Me.Combo_ZeitZ)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 61)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(350, 61)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zeitbereich"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(210, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Vor"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Zurück"
        '
        'Combo_ZeitV
        '
        Me.Combo_ZeitV.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Combo_ZeitV.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Combo_ZeitV.Items.AddRange(New Object() {"1 Woche", "1 Monat", "3 Monate", "1 Jahr", "Alles"})
        Me.Combo_ZeitV.Location = New System.Drawing.Point(186, 33)
        Me.Combo_ZeitV.Name = "Combo_ZeitV"
        Me.Combo_ZeitV.Size = New System.Drawing.Size(158, 21)
        Me.Combo_ZeitV.TabIndex = 9
        '
        'cbx_QMedPatSync
        '
        Me.cbx_QMedPatSync.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_QMedPatSync.Location = New System.Drawing.Point(13, 128)
        Me.cbx_QMedPatSync.Name = "cbx_QMedPatSync"
        Me.cbx_QMedPatSync.Size = New System.Drawing.Size(431, 30)
        Me.cbx_QMedPatSync.TabIndex = 11
        Me.cbx_QMedPatSync.Text = "Termine mit QMed-Patienten synchronisieren Wenn diese Option nicht gewählt wird, w" & _
            "erden Termine die einen QMed Patienten enthalten nicht synchronisiert."
        Me.cbx_QMedPatSync.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(190, 139)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(269, 23)
        Me.ProgressBar1.TabIndex = 12
        Me.ProgressBar1.Visible = False
        '
        'Panel_SyncSettings
        '
        Me.Panel_SyncSettings.Controls.Add(Me.Combo_KalRess)
        Me.Panel_SyncSettings.Controls.Add(Me.cbx_QMedPatSync)
        Me.Panel_SyncSettings.Controls.Add(Me.Label1)
        Me.Panel_SyncSettings.Controls.Add(Me.GroupBox1)
        Me.Panel_SyncSettings.Controls.Add(Me.Label2)
        Me.Panel_SyncSettings.Controls.Add(Me.Combo_OutlookKal)
        Me.Panel_SyncSettings.Controls.Add(Me.Label3)
        Me.Panel_SyncSettings.Location = New System.Drawing.Point(15, 168)
        Me.Panel_SyncSettings.Name = "Panel_SyncSettings"
        Me.Panel_SyncSettings.Size = New System.Drawing.Size(447, 164)
        Me.Panel_SyncSettings.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(15, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(379, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Einstellungen für die Synchronisation mit Microsoft Outlook"
        '
        'FormSyncSettings
        '
        Me.Appearance.BorderWidth = 3
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 379)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.cbx_SyncAktiv)
        Me.Controls.Add(Me.Panel_SyncSettings)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormSyncSettings"
        Me.Text = "Outlook Synchronisation"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel_SyncSettings.ResumeLayout(False)
        Me.Panel_SyncSettings.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents cbx_SyncAktiv As System.Windows.Forms.CheckBox
    Friend WithEvents Combo_KalRess As Qios.DevSuite.Components.QComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Combo_OutlookKal As Qios.DevSuite.Components.QComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_Cancel As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_Save As Qios.DevSuite.Components.QButton
    Friend WithEvents Combo_ZeitZ As Qios.DevSuite.Components.QComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo_ZeitV As Qios.DevSuite.Components.QComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbx_QMedPatSync As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel_SyncSettings As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
