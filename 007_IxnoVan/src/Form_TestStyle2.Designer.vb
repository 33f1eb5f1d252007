<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_TestStyle2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_TestStyle2))
        Me.btn_pat2 = New Qios.DevSuite.Components.QButton
        Me.cmb_beginn = New Qios.DevSuite.Components.QComboBox
        Me.cbx_tm_kartei = New System.Windows.Forms.CheckBox
        Me.lbl_Pat_ID = New System.Windows.Forms.Label
        Me.QNumericUpDown1 = New Qios.DevSuite.Components.QNumericUpDown
        Me.QTabControl1 = New Qios.DevSuite.Components.QTabControl
        Me.QTabPage1 = New Qios.DevSuite.Components.QTabPage
        Me.QTabPage2 = New Qios.DevSuite.Components.QTabPage
        Me.QTabPage3 = New Qios.DevSuite.Components.QTabPage
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.QRibbonLaunchBar1 = New Qios.DevSuite.Components.Ribbon.QRibbonLaunchBar
        Me.QRibbonItem2 = New Qios.DevSuite.Components.Ribbon.QRibbonItem
        Me.QCompositeMenuItem1 = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QCompositeMenuItem2 = New Qios.DevSuite.Components.QCompositeMenuItem
        Me.QRibbonItem1 = New Qios.DevSuite.Components.Ribbon.QRibbonItem
        CType(Me.QTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.QTabControl1.SuspendLayout()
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
        '
        'QTabControl1
        '
        Me.QTabControl1.ActiveTabPage = Me.QTabPage1
        Me.QTabControl1.Configuration.ContentAppearance.Shape = New Qios.DevSuite.Components.QShape(Qios.DevSuite.Components.QBaseShapeType.DockClientArea)
        Me.QTabControl1.Controls.Add(Me.QTabPage1)
        Me.QTabControl1.Controls.Add(Me.QTabPage2)
        Me.QTabControl1.Controls.Add(Me.QTabPage3)
        Me.QTabControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.QTabControl1.Location = New System.Drawing.Point(378, 97)
        Me.QTabControl1.Name = "QTabControl1"
        Me.QTabControl1.PersistGuid = New System.Guid("40b4f478-10cf-4252-aeae-df15850e5cb8")
        Me.QTabControl1.Size = New System.Drawing.Size(336, 186)
        Me.QTabControl1.TabIndex = 54
        Me.QTabControl1.Text = "QTabControl1"
        '
        'QTabPage1
        '
        Me.QTabPage1.ButtonDockStyle = Qios.DevSuite.Components.QTabButtonDockStyle.Left
        Me.QTabPage1.ButtonOrder = 0
        Me.QTabPage1.Location = New System.Drawing.Point(87, 0)
        Me.QTabPage1.Name = "QTabPage1"
        Me.QTabPage1.PersistGuid = New System.Guid("b49b2ad1-f61c-4b1d-9ace-220d16a45357")
        Me.QTabPage1.Size = New System.Drawing.Size(247, 184)
        Me.QTabPage1.Text = "QTabPage1"
        '
        'QTabPage2
        '
        Me.QTabPage2.ButtonDockStyle = Qios.DevSuite.Components.QTabButtonDockStyle.Left
        Me.QTabPage2.ButtonOrder = 1
        Me.QTabPage2.Location = New System.Drawing.Point(87, 0)
        Me.QTabPage2.Name = "QTabPage2"
        Me.QTabPage2.PersistGuid = New System.Guid("33fb6102-64ef-45ea-acc9-e636e29a8099")
        Me.QTabPage2.Size = New System.Drawing.Size(249, 186)
        Me.QTabPage2.Text = "QTabPage2"
        '
        'QTabPage3
        '
        Me.QTabPage3.ButtonDockStyle = Qios.DevSuite.Components.QTabButtonDockStyle.Left
        Me.QTabPage3.ButtonOrder = 2
        Me.QTabPage3.Location = New System.Drawing.Point(87, 0)
        Me.QTabPage3.Name = "QTabPage3"
        Me.QTabPage3.PersistGuid = New System.Guid("6003ecf0-85b7-4138-9203-2321947ef8c4")
        Me.QTabPage3.Size = New System.Drawing.Size(247, 184)
        Me.QTabPage3.Text = "QTabPage3"
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.LaunchBar = Me.QRibbonLaunchBar1
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(743, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "QRibbonCaption1"
        '
        'QRibbonLaunchBar1
        '
        Me.QRibbonLaunchBar1.Items.Add(Me.QRibbonItem2)
        '
        'QRibbonItem2
        '
        Me.QRibbonItem2.ChildItems.Add(Me.QCompositeMenuItem1)
        Me.QRibbonItem2.ChildItems.Add(Me.QCompositeMenuItem2)
        CType(Me.QRibbonItem2, Qios.DevSuite.Components.QCompositeMenuItem).Icon = CType(resources.GetObject("QRibbonItem2.Icon"), System.Drawing.Icon)
        '
        'QCompositeMenuItem1
        '
        Me.QCompositeMenuItem1.Icon = CType(resources.GetObject("QCompositeMenuItem1.Icon"), System.Drawing.Icon)
        '
        'QCompositeMenuItem2
        '
        Me.QCompositeMenuItem2.Icon = CType(resources.GetObject("QCompositeMenuItem2.Icon"), System.Drawing.Icon)
        '
        'Appearance
        '
        Me.Appearance.BorderWidth = 3
        '
        'Form_TestStyle2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(743, 350)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.QTabControl1)
        Me.Controls.Add(Me.QNumericUpDown1)
        Me.Controls.Add(Me.lbl_Pat_ID)
        Me.Controls.Add(Me.cbx_tm_kartei)
        Me.Controls.Add(Me.cmb_beginn)
        Me.Controls.Add(Me.btn_pat2)
        Me.Name = "Form_TestStyle2"
        Me.Text = "QRibbonCaption1"
        CType(Me.QTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.QTabControl1.ResumeLayout(False)
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_pat2 As Qios.DevSuite.Components.QButton
    Friend WithEvents cmb_beginn As Qios.DevSuite.Components.QComboBox
    Friend WithEvents cbx_tm_kartei As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Pat_ID As System.Windows.Forms.Label
    Friend WithEvents QNumericUpDown1 As Qios.DevSuite.Components.QNumericUpDown
    Friend WithEvents QTabControl1 As Qios.DevSuite.Components.QTabControl
    Friend WithEvents QTabPage1 As Qios.DevSuite.Components.QTabPage
    Friend WithEvents QTabPage2 As Qios.DevSuite.Components.QTabPage
    Friend WithEvents QTabPage3 As Qios.DevSuite.Components.QTabPage
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents QRibbonLaunchBar1 As Qios.DevSuite.Components.Ribbon.QRibbonLaunchBar
    Friend WithEvents QRibbonItem1 As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents QRibbonItem2 As Qios.DevSuite.Components.Ribbon.QRibbonItem
    Friend WithEvents QCompositeMenuItem1 As Qios.DevSuite.Components.QCompositeMenuItem
    Friend WithEvents QCompositeMenuItem2 As Qios.DevSuite.Components.QCompositeMenuItem
End Class
