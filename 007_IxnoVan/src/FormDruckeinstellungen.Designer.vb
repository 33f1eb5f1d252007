<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDruckeinstellungen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDruckeinstellungen))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.btn_abbrechen = New Qios.DevSuite.Components.QButton
        Me.btn_ok = New Qios.DevSuite.Components.QButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.GBox_Ende = New System.Windows.Forms.GroupBox
        Me.cbx_uhrzeit = New System.Windows.Forms.CheckBox
        Me.rb_datum = New System.Windows.Forms.RadioButton
        Me.rb_dauer = New System.Windows.Forms.RadioButton
        Me.cbx_lines = New System.Windows.Forms.CheckBox
        Me.cbx_header = New System.Windows.Forms.CheckBox
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBox_Ende.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(475, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Terminsuche"
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_abbrechen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_abbrechen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_abbrechen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_abbrechen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_abbrechen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_abbrechen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_abbrechen.Image = Nothing
        Me.btn_abbrechen.Location = New System.Drawing.Point(369, 238)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(94, 24)
        Me.btn_abbrechen.TabIndex = 9
        Me.btn_abbrechen.Text = "Abbrechen"
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ok.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ok.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_ok.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_ok.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_ok.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_ok.Image = Nothing
        Me.btn_ok.Location = New System.Drawing.Point(268, 238)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(94, 24)
        Me.btn_ok.TabIndex = 8
        Me.btn_ok.Text = "OK"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(21, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(406, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Diese Einstellungen gelten auch für den Ausdruck der Terminsuche."
        '
        'GBox_Ende
        '
        Me.GBox_Ende.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GBox_Ende.Controls.Add(Me.cbx_uhrzeit)
        Me.GBox_Ende.Controls.Add(Me.rb_datum)
        Me.GBox_Ende.Controls.Add(Me.rb_dauer)
        Me.GBox_Ende.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GBox_Ende.Location = New System.Drawing.Point(12, 139)
        Me.GBox_Ende.Name = "GBox_Ende"
        Me.GBox_Ende.Size = New System.Drawing.Size(451, 62)
        Me.GBox_Ende.TabIndex = 13
        Me.GBox_Ende.TabStop = False
        Me.GBox_Ende.Text = "Darstellung Endedatum"
        '
        'cbx_uhrzeit
        '
        Me.cbx_uhrzeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_uhrzeit.Location = New System.Drawing.Point(333, 24)
        Me.cbx_uhrzeit.Name = "cbx_uhrzeit"
        Me.cbx_uhrzeit.Size = New System.Drawing.Size(112, 32)
        Me.cbx_uhrzeit.TabIndex = 15
        Me.cbx_uhrzeit.Text = "Nur Uhrzeit"
        '
        'rb_datum
        '
        Me.rb_datum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_datum.Location = New System.Drawing.Point(186, 24)
        Me.rb_datum.Name = "rb_datum"
        Me.rb_datum.Size = New System.Drawing.Size(112, 32)
        Me.rb_datum.TabIndex = 14
        Me.rb_datum.Text = "Als Datum"
        '
        'rb_dauer
        '
        Me.rb_dauer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_dauer.Location = New System.Drawing.Point(8, 24)
        Me.rb_dauer.Name = "rb_dauer"
        Me.rb_dauer.Size = New System.Drawing.Size(160, 32)
        Me.rb_dauer.TabIndex = 13
        Me.rb_dauer.Text = "Als Dauer des Termins"
        '
        'cbx_lines
        '
        Me.cbx_lines.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_lines.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_lines.Location = New System.Drawing.Point(198, 207)
        Me.cbx_lines.Name = "cbx_lines"
        Me.cbx_lines.Size = New System.Drawing.Size(112, 24)
        Me.cbx_lines.TabIndex = 16
        Me.cbx_lines.Text = "Trennlinien"
        '
        'cbx_header
        '
        Me.cbx_header.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbx_header.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_header.Location = New System.Drawing.Point(20, 207)
        Me.cbx_header.Name = "cbx_header"
        Me.cbx_header.Size = New System.Drawing.Size(112, 24)
        Me.cbx_header.TabIndex = 17
        Me.cbx_header.Text = "Kopfzeile"
        '
        'FormDruckeinstellungen
        '
        Me.Appearance.BorderWidth = 3
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(475, 274)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.cbx_header)
        Me.Controls.Add(Me.cbx_lines)
        Me.Controls.Add(Me.GBox_Ende)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormDruckeinstellungen"
        Me.ShowInTaskbar = False
        Me.Text = "Terminsuche"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBox_Ende.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents btn_abbrechen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_ok As Qios.DevSuite.Components.QButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GBox_Ende As System.Windows.Forms.GroupBox
    Friend WithEvents rb_dauer As System.Windows.Forms.RadioButton
    Friend WithEvents cbx_uhrzeit As System.Windows.Forms.CheckBox
    Friend WithEvents rb_datum As System.Windows.Forms.RadioButton
    Friend WithEvents cbx_lines As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_header As System.Windows.Forms.CheckBox
End Class
