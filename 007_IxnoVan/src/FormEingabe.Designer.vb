<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEingabe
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

    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents btn_liste As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_abbrechen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_ok As Qios.DevSuite.Components.QButton
    Friend WithEvents cbx_coremsg As System.Windows.Forms.CheckBox
    Friend WithEvents btn_listPath As Qios.DevSuite.Components.QButton
    Friend WithEvents gbox_inputlist As System.Windows.Forms.GroupBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txt_listPath As System.Windows.Forms.TextBox
    Friend WithEvents cbx_localList As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_conflictMsg As System.Windows.Forms.CheckBox

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEingabe))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.btn_liste = New Qios.DevSuite.Components.QButton
        Me.btn_abbrechen = New Qios.DevSuite.Components.QButton
        Me.btn_ok = New Qios.DevSuite.Components.QButton
        Me.cbx_coremsg = New System.Windows.Forms.CheckBox
        Me.cbx_localList = New System.Windows.Forms.CheckBox
        Me.btn_listPath = New Qios.DevSuite.Components.QButton
        Me.gbox_inputlist = New System.Windows.Forms.GroupBox
        Me.txt_listPath = New System.Windows.Forms.TextBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.cbx_conflictMsg = New System.Windows.Forms.CheckBox
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_inputlist.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(519, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "EINGABE"
        '
        'btn_liste
        '
        Me.btn_liste.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_liste.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_liste.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_liste.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_liste.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_liste.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_liste.Image = Nothing
        Me.btn_liste.Location = New System.Drawing.Point(329, 44)
        Me.btn_liste.Name = "btn_liste"
        Me.btn_liste.Size = New System.Drawing.Size(160, 24)
        Me.btn_liste.TabIndex = 15
        Me.btn_liste.Text = "Eingabeliste bearbeiten"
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
        Me.btn_abbrechen.Location = New System.Drawing.Point(435, 249)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(72, 24)
        Me.btn_abbrechen.TabIndex = 17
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
        Me.btn_ok.Location = New System.Drawing.Point(357, 249)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(72, 24)
        Me.btn_ok.TabIndex = 16
        Me.btn_ok.Text = "OK"
        '
        'cbx_coremsg
        '
        Me.cbx_coremsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_coremsg.Location = New System.Drawing.Point(20, 224)
        Me.cbx_coremsg.Name = "cbx_coremsg"
        Me.cbx_coremsg.Size = New System.Drawing.Size(454, 21)
        Me.cbx_coremsg.TabIndex = 18
        Me.cbx_coremsg.Text = "coremsg"
        '
        'cbx_localList
        '
        Me.cbx_localList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_localList.Location = New System.Drawing.Point(8, 21)
        Me.cbx_localList.Name = "cbx_localList"
        Me.cbx_localList.Size = New System.Drawing.Size(176, 22)
        Me.cbx_localList.TabIndex = 19
        Me.cbx_localList.Text = "localList"
        '
        'btn_listPath
        '
        Me.btn_listPath.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_listPath.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_listPath.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_listPath.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_listPath.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_listPath.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_listPath.Image = Nothing
        Me.btn_listPath.Location = New System.Drawing.Point(298, 44)
        Me.btn_listPath.Name = "btn_listPath"
        Me.btn_listPath.Size = New System.Drawing.Size(25, 24)
        Me.btn_listPath.TabIndex = 20
        Me.btn_listPath.Text = "..."
        '
        'gbox_inputlist
        '
        Me.gbox_inputlist.Controls.Add(Me.txt_listPath)
        Me.gbox_inputlist.Controls.Add(Me.btn_listPath)
        Me.gbox_inputlist.Controls.Add(Me.cbx_localList)
        Me.gbox_inputlist.Controls.Add(Me.btn_liste)
        Me.gbox_inputlist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.gbox_inputlist.Location = New System.Drawing.Point(12, 120)
        Me.gbox_inputlist.Name = "gbox_inputlist"
        Me.gbox_inputlist.Size = New System.Drawing.Size(495, 73)
        Me.gbox_inputlist.TabIndex = 21
        Me.gbox_inputlist.TabStop = False
        Me.gbox_inputlist.Text = "Tätigkeitenliste"
        '
        'txt_listPath
        '
        Me.txt_listPath.Location = New System.Drawing.Point(8, 46)
        Me.txt_listPath.Name = "txt_listPath"
        Me.txt_listPath.Size = New System.Drawing.Size(284, 20)
        Me.txt_listPath.TabIndex = 21
        '
        'cbx_conflictMsg
        '
        Me.cbx_conflictMsg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_conflictMsg.Location = New System.Drawing.Point(20, 199)
        Me.cbx_conflictMsg.Name = "cbx_conflictMsg"
        Me.cbx_conflictMsg.Size = New System.Drawing.Size(454, 21)
        Me.cbx_conflictMsg.TabIndex = 22
        Me.cbx_conflictMsg.Text = "CONFLICT MSG"
        '
        'Appearance
        '
        Me.Appearance.BorderWidth = 3
        '
        'FormEingabe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(519, 285)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.cbx_conflictMsg)
        Me.Controls.Add(Me.gbox_inputlist)
        Me.Controls.Add(Me.cbx_coremsg)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormEingabe"
        Me.ShowInTaskbar = False
        Me.Text = "EINGABE"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_inputlist.ResumeLayout(False)
        Me.gbox_inputlist.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
