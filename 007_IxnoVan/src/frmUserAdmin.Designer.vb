<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserAdmin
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
    Friend WithEvents ListBoxUser As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox_Benutzer As System.Windows.Forms.GroupBox
    Friend WithEvents btnUserRechte As Qios.DevSuite.Components.QButton
    Friend WithEvents GroupBox_UserGroup As System.Windows.Forms.GroupBox
    Friend WithEvents btnGruppeRechte As Qios.DevSuite.Components.QButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As Qios.DevSuite.Components.QButton
    Friend WithEvents btnAbbrechen As Qios.DevSuite.Components.QButton
    Friend WithEvents btnÜbernehmen As Qios.DevSuite.Components.QButton
    Friend WithEvents CListBoxGruppen As System.Windows.Forms.CheckedListBox
    Friend WithEvents btn_Ressourcen_zuweisen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_UserAnlegen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_UserLöschen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_GruppeAnlegen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_GruppeLöschen As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_UserBearbeiten As Qios.DevSuite.Components.QButton

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserAdmin))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.ListBoxUser = New System.Windows.Forms.ListBox
        Me.btnUserRechte = New Qios.DevSuite.Components.QButton
        Me.GroupBox_Benutzer = New System.Windows.Forms.GroupBox
        Me.btn_UserLöschen = New Qios.DevSuite.Components.QButton
        Me.btn_UserBearbeiten = New Qios.DevSuite.Components.QButton
        Me.btn_UserAnlegen = New Qios.DevSuite.Components.QButton
        Me.btn_Ressourcen_zuweisen = New Qios.DevSuite.Components.QButton
        Me.GroupBox_UserGroup = New System.Windows.Forms.GroupBox
        Me.btn_GruppeLöschen = New Qios.DevSuite.Components.QButton
        Me.btn_GruppeAnlegen = New Qios.DevSuite.Components.QButton
        Me.CListBoxGruppen = New System.Windows.Forms.CheckedListBox
        Me.btnGruppeRechte = New Qios.DevSuite.Components.QButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnOK = New Qios.DevSuite.Components.QButton
        Me.btnAbbrechen = New Qios.DevSuite.Components.QButton
        Me.btnÜbernehmen = New Qios.DevSuite.Components.QButton
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Benutzer.SuspendLayout()
        Me.GroupBox_UserGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(688, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Benutzerverwaltung"
        '
        'ListBoxUser
        '
        Me.ListBoxUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListBoxUser.Location = New System.Drawing.Point(8, 16)
        Me.ListBoxUser.Name = "ListBoxUser"
        Me.ListBoxUser.Size = New System.Drawing.Size(205, 173)
        Me.ListBoxUser.Sorted = True
        Me.ListBoxUser.TabIndex = 0
        '
        'btnUserRechte
        '
        Me.btnUserRechte.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnUserRechte.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnUserRechte.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnUserRechte.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnUserRechte.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnUserRechte.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnUserRechte.Enabled = False
        Me.btnUserRechte.Image = Nothing
        Me.btnUserRechte.Location = New System.Drawing.Point(219, 164)
        Me.btnUserRechte.Name = "btnUserRechte"
        Me.btnUserRechte.Size = New System.Drawing.Size(96, 24)
        Me.btnUserRechte.TabIndex = 4
        Me.btnUserRechte.Text = "Rechte"
        '
        'GroupBox_Benutzer
        '
        Me.GroupBox_Benutzer.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.GroupBox_Benutzer.Controls.Add(Me.btn_UserLöschen)
        Me.GroupBox_Benutzer.Controls.Add(Me.btn_UserBearbeiten)
        Me.GroupBox_Benutzer.Controls.Add(Me.btn_UserAnlegen)
        Me.GroupBox_Benutzer.Controls.Add(Me.btn_Ressourcen_zuweisen)
        Me.GroupBox_Benutzer.Controls.Add(Me.ListBoxUser)
        Me.GroupBox_Benutzer.Controls.Add(Me.btnUserRechte)
        Me.GroupBox_Benutzer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox_Benutzer.Location = New System.Drawing.Point(7, 120)
        Me.GroupBox_Benutzer.Name = "GroupBox_Benutzer"
        Me.GroupBox_Benutzer.Size = New System.Drawing.Size(333, 208)
        Me.GroupBox_Benutzer.TabIndex = 5
        Me.GroupBox_Benutzer.TabStop = False
        Me.GroupBox_Benutzer.Text = "Benutzer"
        '
        'btn_UserLöschen
        '
        Me.btn_UserLöschen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UserLöschen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UserLöschen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UserLöschen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_UserLöschen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_UserLöschen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_UserLöschen.Image = CType(resources.GetObject("btn_UserLöschen.Image"), System.Drawing.Image)
        Me.btn_UserLöschen.Location = New System.Drawing.Point(219, 74)
        Me.btn_UserLöschen.Name = "btn_UserLöschen"
        Me.btn_UserLöschen.Size = New System.Drawing.Size(96, 23)
        Me.btn_UserLöschen.TabIndex = 9
        Me.btn_UserLöschen.Text = "Löschen"
        '
        'btn_UserBearbeiten
        '
        Me.btn_UserBearbeiten.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UserBearbeiten.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UserBearbeiten.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UserBearbeiten.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_UserBearbeiten.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_UserBearbeiten.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_UserBearbeiten.Image = CType(resources.GetObject("btn_UserBearbeiten.Image"), System.Drawing.Image)
        Me.btn_UserBearbeiten.Location = New System.Drawing.Point(219, 45)
        Me.btn_UserBearbeiten.Name = "btn_UserBearbeiten"
        Me.btn_UserBearbeiten.Size = New System.Drawing.Size(96, 23)
        Me.btn_UserBearbeiten.TabIndex = 8
        Me.btn_UserBearbeiten.Text = "Bearbeiten"
        '
        'btn_UserAnlegen
        '
        Me.btn_UserAnlegen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UserAnlegen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UserAnlegen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UserAnlegen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_UserAnlegen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_UserAnlegen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_UserAnlegen.Image = CType(resources.GetObject("btn_UserAnlegen.Image"), System.Drawing.Image)
        Me.btn_UserAnlegen.Location = New System.Drawing.Point(219, 16)
        Me.btn_UserAnlegen.Name = "btn_UserAnlegen"
        Me.btn_UserAnlegen.Size = New System.Drawing.Size(96, 23)
        Me.btn_UserAnlegen.TabIndex = 7
        Me.btn_UserAnlegen.Text = "Anlegen"
        '
        'btn_Ressourcen_zuweisen
        '
        Me.btn_Ressourcen_zuweisen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Ressourcen_zuweisen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Ressourcen_zuweisen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_Ressourcen_zuweisen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Ressourcen_zuweisen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_Ressourcen_zuweisen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_Ressourcen_zuweisen.Image = Nothing
        Me.btn_Ressourcen_zuweisen.Location = New System.Drawing.Point(219, 134)
        Me.btn_Ressourcen_zuweisen.Name = "btn_Ressourcen_zuweisen"
        Me.btn_Ressourcen_zuweisen.Size = New System.Drawing.Size(96, 24)
        Me.btn_Ressourcen_zuweisen.TabIndex = 6
        Me.btn_Ressourcen_zuweisen.Text = "Ressourcen"
        '
        'GroupBox_UserGroup
        '
        Me.GroupBox_UserGroup.Controls.Add(Me.btn_GruppeLöschen)
        Me.GroupBox_UserGroup.Controls.Add(Me.btn_GruppeAnlegen)
        Me.GroupBox_UserGroup.Controls.Add(Me.CListBoxGruppen)
        Me.GroupBox_UserGroup.Controls.Add(Me.btnGruppeRechte)
        Me.GroupBox_UserGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox_UserGroup.Location = New System.Drawing.Point(346, 120)
        Me.GroupBox_UserGroup.Name = "GroupBox_UserGroup"
        Me.GroupBox_UserGroup.Size = New System.Drawing.Size(333, 208)
        Me.GroupBox_UserGroup.TabIndex = 6
        Me.GroupBox_UserGroup.TabStop = False
        Me.GroupBox_UserGroup.Text = "Benutzergruppen - Zuweisung"
        '
        'btn_GruppeLöschen
        '
        Me.btn_GruppeLöschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_GruppeLöschen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_GruppeLöschen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_GruppeLöschen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_GruppeLöschen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_GruppeLöschen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_GruppeLöschen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_GruppeLöschen.Image = CType(resources.GetObject("btn_GruppeLöschen.Image"), System.Drawing.Image)
        Me.btn_GruppeLöschen.Location = New System.Drawing.Point(221, 45)
        Me.btn_GruppeLöschen.Name = "btn_GruppeLöschen"
        Me.btn_GruppeLöschen.Size = New System.Drawing.Size(96, 23)
        Me.btn_GruppeLöschen.TabIndex = 7
        Me.btn_GruppeLöschen.Text = "Löschen"
        '
        'btn_GruppeAnlegen
        '
        Me.btn_GruppeAnlegen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_GruppeAnlegen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_GruppeAnlegen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_GruppeAnlegen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_GruppeAnlegen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_GruppeAnlegen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_GruppeAnlegen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_GruppeAnlegen.Image = CType(resources.GetObject("btn_GruppeAnlegen.Image"), System.Drawing.Image)
        Me.btn_GruppeAnlegen.Location = New System.Drawing.Point(221, 16)
        Me.btn_GruppeAnlegen.Name = "btn_GruppeAnlegen"
        Me.btn_GruppeAnlegen.Size = New System.Drawing.Size(96, 23)
        Me.btn_GruppeAnlegen.TabIndex = 6
        Me.btn_GruppeAnlegen.Text = "Anlegen"
        '
        'CListBoxGruppen
        '
        Me.CListBoxGruppen.Location = New System.Drawing.Point(8, 16)
        Me.CListBoxGruppen.Name = "CListBoxGruppen"
        Me.CListBoxGruppen.Size = New System.Drawing.Size(205, 169)
        Me.CListBoxGruppen.Sorted = True
        Me.CListBoxGruppen.TabIndex = 5
        '
        'btnGruppeRechte
        '
        Me.btnGruppeRechte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGruppeRechte.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnGruppeRechte.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnGruppeRechte.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnGruppeRechte.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnGruppeRechte.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnGruppeRechte.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnGruppeRechte.Enabled = False
        Me.btnGruppeRechte.Image = Nothing
        Me.btnGruppeRechte.Location = New System.Drawing.Point(221, 164)
        Me.btnGruppeRechte.Name = "btnGruppeRechte"
        Me.btnGruppeRechte.Size = New System.Drawing.Size(96, 24)
        Me.btnGruppeRechte.TabIndex = 4
        Me.btnGruppeRechte.Text = "Rechte"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 336)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(664, 8)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnOK.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnOK.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnOK.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnOK.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnOK.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnOK.Image = Nothing
        Me.btnOK.Location = New System.Drawing.Point(359, 352)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(96, 24)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.Visible = False
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbbrechen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAbbrechen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAbbrechen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnAbbrechen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnAbbrechen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnAbbrechen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnAbbrechen.Image = Nothing
        Me.btnAbbrechen.Location = New System.Drawing.Point(575, 352)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(96, 24)
        Me.btnAbbrechen.TabIndex = 8
        Me.btnAbbrechen.Text = "Schließen"
        '
        'btnÜbernehmen
        '
        Me.btnÜbernehmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnÜbernehmen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnÜbernehmen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnÜbernehmen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btnÜbernehmen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnÜbernehmen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btnÜbernehmen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btnÜbernehmen.Enabled = False
        Me.btnÜbernehmen.Image = Nothing
        Me.btnÜbernehmen.Location = New System.Drawing.Point(471, 352)
        Me.btnÜbernehmen.Name = "btnÜbernehmen"
        Me.btnÜbernehmen.Size = New System.Drawing.Size(96, 24)
        Me.btnÜbernehmen.TabIndex = 9
        Me.btnÜbernehmen.Text = "Speichern"
        '
        'frmUserAdmin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(688, 389)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.btnÜbernehmen)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox_Benutzer)
        Me.Controls.Add(Me.GroupBox_UserGroup)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserAdmin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Benutzerverwaltung"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Benutzer.ResumeLayout(False)
        Me.GroupBox_UserGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
