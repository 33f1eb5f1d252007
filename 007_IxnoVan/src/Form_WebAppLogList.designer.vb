<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_WebAPPLogList
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_WebAPPLogList))
        Me.btn_pat2 = New Qios.DevSuite.Components.QButton()
        Me.cmb_beginn = New Qios.DevSuite.Components.QComboBox()
        Me.cbx_tm_kartei = New System.Windows.Forms.CheckBox()
        Me.lbl_Pat_ID = New System.Windows.Forms.Label()
        Me.QNumericUpDown1 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption()
        Me.QRibbonItem1 = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.lbox_Logs = New System.Windows.Forms.ListBox()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_pat2
        '
        Me.btn_pat2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_pat2.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_pat2.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_pat2.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_pat2.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_pat2.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_pat2.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_pat2.Image = Nothing
        Me.btn_pat2.Location = New System.Drawing.Point(30, 77)
        Me.btn_pat2.Name = "btn_pat2"
        Me.btn_pat2.Size = New System.Drawing.Size(84, 22)
        Me.btn_pat2.TabIndex = 36
        Me.btn_pat2.Text = "Pat 2"
        Me.btn_pat2.Visible = False
        '
        'cmb_beginn
        '
        Me.cmb_beginn.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxHotButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxHotButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxHotButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.cmb_beginn.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.cmb_beginn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_beginn.Location = New System.Drawing.Point(200, 81)
        Me.cmb_beginn.Name = "cmb_beginn"
        Me.cmb_beginn.Size = New System.Drawing.Size(110, 22)
        Me.cmb_beginn.TabIndex = 50
        Me.cmb_beginn.Visible = False
        '
        'cbx_tm_kartei
        '
        Me.cbx_tm_kartei.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_tm_kartei.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbx_tm_kartei.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_tm_kartei.Location = New System.Drawing.Point(48, 152)
        Me.cbx_tm_kartei.Name = "cbx_tm_kartei"
        Me.cbx_tm_kartei.Size = New System.Drawing.Size(84, 32)
        Me.cbx_tm_kartei.TabIndex = 51
        Me.cbx_tm_kartei.Text = "zurück- schreiben?"
        Me.cbx_tm_kartei.Visible = False
        '
        'lbl_Pat_ID
        '
        Me.lbl_Pat_ID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Pat_ID.AutoSize = True
        Me.lbl_Pat_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Pat_ID.Location = New System.Drawing.Point(57, 136)
        Me.lbl_Pat_ID.Name = "lbl_Pat_ID"
        Me.lbl_Pat_ID.Size = New System.Drawing.Size(37, 13)
        Me.lbl_Pat_ID.TabIndex = 52
        Me.lbl_Pat_ID.Text = "PatID:"
        Me.lbl_Pat_ID.Visible = False
        '
        'QNumericUpDown1
        '
        Me.QNumericUpDown1.ColorScheme.InputBoxBackground.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QNumericUpDown1.ColorScheme.InputBoxOuterBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QNumericUpDown1.ColorScheme.InputBoxOuterBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QNumericUpDown1.ColorScheme.InputBoxOuterBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.QNumericUpDown1.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.QNumericUpDown1.Location = New System.Drawing.Point(200, 152)
        Me.QNumericUpDown1.Name = "QNumericUpDown1"
        Me.QNumericUpDown1.Size = New System.Drawing.Size(100, 19)
        Me.QNumericUpDown1.TabIndex = 53
        Me.QNumericUpDown1.Text = "0,00"
        Me.QNumericUpDown1.Visible = False
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(743, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "OnlineSyncLog"
        '
        'lbox_Logs
        '
        Me.lbox_Logs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbox_Logs.FormattingEnabled = True
        Me.lbox_Logs.Location = New System.Drawing.Point(0, 100)
        Me.lbox_Logs.Name = "lbox_Logs"
        Me.lbox_Logs.Size = New System.Drawing.Size(743, 251)
        Me.lbox_Logs.TabIndex = 54
        '
        'Form_WebAPPLogList
        '
        Me.Appearance.BorderWidth = 3
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(743, 350)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.lbox_Logs)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.QNumericUpDown1)
        Me.Controls.Add(Me.lbl_Pat_ID)
        Me.Controls.Add(Me.cbx_tm_kartei)
        Me.Controls.Add(Me.cmb_beginn)
        Me.Controls.Add(Me.btn_pat2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_WebAPPLogList"
        Me.Text = "OnlineSyncLog"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_pat2 As Qios.DevSuite.Components.QButton
    Friend WithEvents cmb_beginn As Qios.DevSuite.Components.QComboBox
    Friend WithEvents cbx_tm_kartei As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Pat_ID As System.Windows.Forms.Label
    Friend WithEvents QNumericUpDown1 As Qios.DevSuite.Components.QNumericUpDown
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents QRibbonItem1 As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents lbox_Logs As System.Windows.Forms.ListBox
End Class
