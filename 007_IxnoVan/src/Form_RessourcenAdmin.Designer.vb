<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_RessourcenAdmin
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
    'Zum Ändern kann das Windows Form-Designer verwendet werden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_RessourcenAdmin))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.ll_neuPrimäre = New System.Windows.Forms.LinkLabel
        Me.ll_neuSekundär = New System.Windows.Forms.LinkLabel
        Me.btn_OK = New Qios.DevSuite.Components.QButton
        Me.Flow_Ressourcen = New System.Windows.Forms.FlowLayoutPanel
        Me.ProgBar = New System.Windows.Forms.ProgressBar
        Me.Timer_Licence = New System.Windows.Forms.Timer(Me.components)
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(721, 28)
        Me.QRibbonCaption1.TabIndex = 5
        Me.QRibbonCaption1.Text = "Ressourcen bearbeiten"
        '
        'll_neuPrimäre
        '
        Me.ll_neuPrimäre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_neuPrimäre.Location = New System.Drawing.Point(329, 80)
        Me.ll_neuPrimäre.Name = "ll_neuPrimäre"
        Me.ll_neuPrimäre.Size = New System.Drawing.Size(171, 21)
        Me.ll_neuPrimäre.TabIndex = 0
        Me.ll_neuPrimäre.TabStop = True
        Me.ll_neuPrimäre.Text = "Neue primäre Ressource anlegen"
        '
        'll_neuSekundär
        '
        Me.ll_neuSekundär.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_neuSekundär.Location = New System.Drawing.Point(526, 80)
        Me.ll_neuSekundär.Name = "ll_neuSekundär"
        Me.ll_neuSekundär.Size = New System.Drawing.Size(185, 21)
        Me.ll_neuSekundär.TabIndex = 0
        Me.ll_neuSekundär.TabStop = True
        Me.ll_neuSekundär.Text = "Neue sekundäre Ressource anlegen"
        '
        'btn_OK
        '
        Me.btn_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_OK.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OK.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OK.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_OK.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_OK.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_OK.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_OK.Image = Nothing
        Me.btn_OK.Location = New System.Drawing.Point(634, 371)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(75, 23)
        Me.btn_OK.TabIndex = 2
        Me.btn_OK.Text = "Schließen"
        '
        'Flow_Ressourcen
        '
        Me.Flow_Ressourcen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Flow_Ressourcen.AutoScroll = True
        Me.Flow_Ressourcen.Location = New System.Drawing.Point(6, 119)
        Me.Flow_Ressourcen.Name = "Flow_Ressourcen"
        Me.Flow_Ressourcen.Size = New System.Drawing.Size(703, 238)
        Me.Flow_Ressourcen.TabIndex = 3
        '
        'ProgBar
        '
        Me.ProgBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgBar.Location = New System.Drawing.Point(6, 371)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(622, 23)
        Me.ProgBar.TabIndex = 4
        Me.ProgBar.Visible = False
        '
        'Timer_Licence
        '
        Me.Timer_Licence.Enabled = True
        Me.Timer_Licence.Interval = 1000
        '
        'Form_RessourcenAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_OK
        Me.ClientSize = New System.Drawing.Size(721, 403)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.ll_neuSekundär)
        Me.Controls.Add(Me.ll_neuPrimäre)
        Me.Controls.Add(Me.ProgBar)
        Me.Controls.Add(Me.Flow_Ressourcen)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_RessourcenAdmin"
        Me.Text = "Ressourcen bearbeiten"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents btn_OK As Qios.DevSuite.Components.QButton
    Friend WithEvents Flow_Ressourcen As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ll_neuPrimäre As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_neuSekundär As System.Windows.Forms.LinkLabel
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer_Licence As System.Windows.Forms.Timer
End Class
