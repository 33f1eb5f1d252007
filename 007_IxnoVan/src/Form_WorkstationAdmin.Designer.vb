<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_WorkstationAdmin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_WorkstationAdmin))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.ll_release = New System.Windows.Forms.LinkLabel
        Me.dgv_Workstations = New System.Windows.Forms.DataGridView
        Me.cID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c_IP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c_HostName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c_isOnline = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cisServer = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.lbl_Stationen = New System.Windows.Forms.Label
        Me.btn_Del = New Qios.DevSuite.Components.QButton
        Me.btn_SetServer = New Qios.DevSuite.Components.QButton
        Me.btn_close = New Qios.DevSuite.Components.QButton
        Me.lbl_Lizenz = New System.Windows.Forms.LinkLabel
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Workstations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(639, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "WorkstationAdmin"
        '
        'll_release
        '
        Me.ll_release.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_release.AutoSize = True
        Me.ll_release.Location = New System.Drawing.Point(541, 31)
        Me.ll_release.Name = "ll_release"
        Me.ll_release.Size = New System.Drawing.Size(87, 13)
        Me.ll_release.TabIndex = 1
        Me.ll_release.TabStop = True
        Me.ll_release.Text = "Station freigeben"
        Me.ll_release.Visible = False
        '
        'dgv_Workstations
        '
        Me.dgv_Workstations.AllowUserToAddRows = False
        Me.dgv_Workstations.AllowUserToDeleteRows = False
        Me.dgv_Workstations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgv_Workstations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Workstations.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cID, Me.c_Name, Me.c_IP, Me.c_HostName, Me.c_isOnline, Me.cisServer})
        Me.dgv_Workstations.Location = New System.Drawing.Point(0, 120)
        Me.dgv_Workstations.Name = "dgv_Workstations"
        Me.dgv_Workstations.ShowEditingIcon = False
        Me.dgv_Workstations.Size = New System.Drawing.Size(639, 223)
        Me.dgv_Workstations.TabIndex = 1
        '
        'cID
        '
        Me.cID.HeaderText = "ID"
        Me.cID.Name = "cID"
        Me.cID.Width = 30
        '
        'c_Name
        '
        Me.c_Name.HeaderText = "Name"
        Me.c_Name.Name = "c_Name"
        Me.c_Name.Width = 150
        '
        'c_IP
        '
        Me.c_IP.HeaderText = "IP"
        Me.c_IP.Name = "c_IP"
        Me.c_IP.Width = 150
        '
        'c_HostName
        '
        Me.c_HostName.HeaderText = "HostName"
        Me.c_HostName.Name = "c_HostName"
        Me.c_HostName.Width = 150
        '
        'c_isOnline
        '
        Me.c_isOnline.HeaderText = "isOnline"
        Me.c_isOnline.Name = "c_isOnline"
        Me.c_isOnline.Width = 50
        '
        'cisServer
        '
        Me.cisServer.HeaderText = "isServer"
        Me.cisServer.Name = "cisServer"
        Me.cisServer.Width = 50
        '
        'lbl_Stationen
        '
        Me.lbl_Stationen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stationen.Location = New System.Drawing.Point(536, 80)
        Me.lbl_Stationen.Name = "lbl_Stationen"
        Me.lbl_Stationen.Size = New System.Drawing.Size(100, 38)
        Me.lbl_Stationen.TabIndex = 2
        Me.lbl_Stationen.Text = "Label1"
        '
        'btn_Del
        '
        Me.btn_Del.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_Del.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Del.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Del.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Del.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Del.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Del.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Del.Image = Nothing
        Me.btn_Del.Location = New System.Drawing.Point(12, 356)
        Me.btn_Del.Name = "btn_Del"
        Me.btn_Del.Size = New System.Drawing.Size(138, 22)
        Me.btn_Del.TabIndex = 38
        Me.btn_Del.Text = "Arbeitsplatz löschen "
        '
        'btn_SetServer
        '
        Me.btn_SetServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_SetServer.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SetServer.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SetServer.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_SetServer.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SetServer.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_SetServer.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_SetServer.Image = Nothing
        Me.btn_SetServer.Location = New System.Drawing.Point(156, 356)
        Me.btn_SetServer.Name = "btn_SetServer"
        Me.btn_SetServer.Size = New System.Drawing.Size(138, 22)
        Me.btn_SetServer.TabIndex = 39
        Me.btn_SetServer.Text = "Arbeitsplatz ist Server "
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
        Me.btn_close.Location = New System.Drawing.Point(489, 356)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(138, 22)
        Me.btn_close.TabIndex = 40
        Me.btn_close.Text = "Schließen"
        '
        'lbl_Lizenz
        '
        Me.lbl_Lizenz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Lizenz.AutoSize = True
        Me.lbl_Lizenz.Location = New System.Drawing.Point(413, 31)
        Me.lbl_Lizenz.Name = "lbl_Lizenz"
        Me.lbl_Lizenz.Size = New System.Drawing.Size(84, 13)
        Me.lbl_Lizenz.TabIndex = 41
        Me.lbl_Lizenz.TabStop = True
        Me.lbl_Lizenz.Text = "Lizenz eintragen"
        '
        'Form_WorkstationAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 390)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.lbl_Lizenz)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_SetServer)
        Me.Controls.Add(Me.btn_Del)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.lbl_Stationen)
        Me.Controls.Add(Me.dgv_Workstations)
        Me.Controls.Add(Me.ll_release)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_WorkstationAdmin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WorkstationAdmin"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Workstations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents dgv_Workstations As System.Windows.Forms.DataGridView
    Friend WithEvents ll_release As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_Stationen As System.Windows.Forms.Label
    Friend WithEvents btn_Del As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_SetServer As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_close As Qios.DevSuite.Components.QButton
    Friend WithEvents cID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c_IP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c_HostName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c_isOnline As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cisServer As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents lbl_Lizenz As System.Windows.Forms.LinkLabel

End Class
