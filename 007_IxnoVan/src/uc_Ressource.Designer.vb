<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Ressource
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Ressource))
        Me.panel_main = New Qios.DevSuite.Components.QPanel
        Me.lbl_AnzahlPrimaryRes = New System.Windows.Forms.Label
        Me.txt_anzahlPrimary = New System.Windows.Forms.TextBox
        Me.clst_primary = New System.Windows.Forms.CheckedListBox
        Me.txt_Intervall = New System.Windows.Forms.TextBox
        Me.ll_delete = New System.Windows.Forms.LinkLabel
        Me.ll_cancel = New System.Windows.Forms.LinkLabel
        Me.ll_UserRechte = New System.Windows.Forms.LinkLabel
        Me.ll_Ressourcen = New System.Windows.Forms.LinkLabel
        Me.ll_Save = New System.Windows.Forms.LinkLabel
        Me.lbl_farbe = New System.Windows.Forms.Label
        Me.rb_secondary = New System.Windows.Forms.RadioButton
        Me.rb_primary = New System.Windows.Forms.RadioButton
        Me.txt_RessName = New System.Windows.Forms.TextBox
        Me.btn_up = New System.Windows.Forms.Button
        Me.btn_down = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_RessID = New System.Windows.Forms.Label
        Me.panel_main.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_main
        '
        Me.panel_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.panel_main.Appearance.BorderWidth = 0
        Me.panel_main.Appearance.MetallicDirection = CType(1, Qios.DevSuite.Components.QMetallicAppearanceDirection)
        Me.panel_main.ColorScheme.PanelBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(197, Byte), Integer)), False)
        Me.panel_main.Controls.Add(Me.lbl_AnzahlPrimaryRes)
        Me.panel_main.Controls.Add(Me.txt_anzahlPrimary)
        Me.panel_main.Controls.Add(Me.clst_primary)
        Me.panel_main.Controls.Add(Me.txt_Intervall)
        Me.panel_main.Controls.Add(Me.ll_delete)
        Me.panel_main.Controls.Add(Me.ll_cancel)
        Me.panel_main.Controls.Add(Me.ll_UserRechte)
        Me.panel_main.Controls.Add(Me.ll_Ressourcen)
        Me.panel_main.Controls.Add(Me.ll_Save)
        Me.panel_main.Controls.Add(Me.lbl_farbe)
        Me.panel_main.Controls.Add(Me.rb_secondary)
        Me.panel_main.Controls.Add(Me.rb_primary)
        Me.panel_main.Controls.Add(Me.txt_RessName)
        Me.panel_main.Controls.Add(Me.btn_up)
        Me.panel_main.Controls.Add(Me.btn_down)
        Me.panel_main.Controls.Add(Me.lbl_RessID)
        Me.panel_main.Location = New System.Drawing.Point(3, 3)
        Me.panel_main.Name = "panel_main"
        Me.panel_main.Size = New System.Drawing.Size(660, 269)
        Me.panel_main.TabIndex = 0
        Me.panel_main.Text = "My Panel"
        '
        'lbl_AnzahlPrimaryRes
        '
        Me.lbl_AnzahlPrimaryRes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_AnzahlPrimaryRes.BackColor = System.Drawing.Color.Transparent
        Me.lbl_AnzahlPrimaryRes.Location = New System.Drawing.Point(530, 37)
        Me.lbl_AnzahlPrimaryRes.Name = "lbl_AnzahlPrimaryRes"
        Me.lbl_AnzahlPrimaryRes.Size = New System.Drawing.Size(94, 37)
        Me.lbl_AnzahlPrimaryRes.TabIndex = 51
        Me.lbl_AnzahlPrimaryRes.Text = "Anzahl primärer Ressourcen"
        '
        'txt_anzahlPrimary
        '
        Me.txt_anzahlPrimary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_anzahlPrimary.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_anzahlPrimary.Location = New System.Drawing.Point(629, 42)
        Me.txt_anzahlPrimary.Name = "txt_anzahlPrimary"
        Me.txt_anzahlPrimary.Size = New System.Drawing.Size(24, 16)
        Me.txt_anzahlPrimary.TabIndex = 2
        Me.txt_anzahlPrimary.Text = "1"
        '
        'clst_primary
        '
        Me.clst_primary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clst_primary.CheckOnClick = True
        Me.clst_primary.Location = New System.Drawing.Point(10, 34)
        Me.clst_primary.Name = "clst_primary"
        Me.clst_primary.ScrollAlwaysVisible = True
        Me.clst_primary.Size = New System.Drawing.Size(514, 202)
        Me.clst_primary.TabIndex = 47
        '
        'txt_Intervall
        '
        Me.txt_Intervall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Intervall.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Intervall.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_Intervall.Location = New System.Drawing.Point(533, 5)
        Me.txt_Intervall.Name = "txt_Intervall"
        Me.txt_Intervall.Size = New System.Drawing.Size(53, 16)
        Me.txt_Intervall.TabIndex = 1
        Me.txt_Intervall.Text = "15"
        Me.ToolTip1.SetToolTip(Me.txt_Intervall, "Zeitintervall in Minuten")
        '
        'll_delete
        '
        Me.ll_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_delete.AutoSize = True
        Me.ll_delete.BackColor = System.Drawing.Color.Transparent
        Me.ll_delete.Location = New System.Drawing.Point(601, 247)
        Me.ll_delete.Name = "ll_delete"
        Me.ll_delete.Size = New System.Drawing.Size(51, 15)
        Me.ll_delete.TabIndex = 37
        Me.ll_delete.TabStop = True
        Me.ll_delete.Text = "Löschen"
        Me.ToolTip1.SetToolTip(Me.ll_delete, "Ressource löschen")
        '
        'll_cancel
        '
        Me.ll_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_cancel.AutoSize = True
        Me.ll_cancel.BackColor = System.Drawing.Color.Transparent
        Me.ll_cancel.Enabled = False
        Me.ll_cancel.Location = New System.Drawing.Point(530, 247)
        Me.ll_cancel.Name = "ll_cancel"
        Me.ll_cancel.Size = New System.Drawing.Size(65, 15)
        Me.ll_cancel.TabIndex = 37
        Me.ll_cancel.TabStop = True
        Me.ll_cancel.Text = "Abbrechen"
        Me.ToolTip1.SetToolTip(Me.ll_cancel, "Änderungen zurücksetzen")
        '
        'll_UserRechte
        '
        Me.ll_UserRechte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ll_UserRechte.AutoSize = True
        Me.ll_UserRechte.BackColor = System.Drawing.Color.Transparent
        Me.ll_UserRechte.Location = New System.Drawing.Point(137, 247)
        Me.ll_UserRechte.Name = "ll_UserRechte"
        Me.ll_UserRechte.Size = New System.Drawing.Size(86, 15)
        Me.ll_UserRechte.TabIndex = 37
        Me.ll_UserRechte.TabStop = True
        Me.ll_UserRechte.Text = "Benutzerrechte"
        Me.ll_UserRechte.Visible = False
        '
        'll_Ressourcen
        '
        Me.ll_Ressourcen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ll_Ressourcen.AutoSize = True
        Me.ll_Ressourcen.BackColor = System.Drawing.Color.Transparent
        Me.ll_Ressourcen.Location = New System.Drawing.Point(64, 247)
        Me.ll_Ressourcen.Name = "ll_Ressourcen"
        Me.ll_Ressourcen.Size = New System.Drawing.Size(67, 15)
        Me.ll_Ressourcen.TabIndex = 37
        Me.ll_Ressourcen.TabStop = True
        Me.ll_Ressourcen.Text = "Ressourcen"
        '
        'll_Save
        '
        Me.ll_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_Save.AutoSize = True
        Me.ll_Save.BackColor = System.Drawing.Color.Transparent
        Me.ll_Save.Enabled = False
        Me.ll_Save.Location = New System.Drawing.Point(465, 247)
        Me.ll_Save.Name = "ll_Save"
        Me.ll_Save.Size = New System.Drawing.Size(59, 15)
        Me.ll_Save.TabIndex = 37
        Me.ll_Save.TabStop = True
        Me.ll_Save.Text = "Speichern"
        Me.ToolTip1.SetToolTip(Me.ll_Save, "Änderungen speichern")
        '
        'lbl_farbe
        '
        Me.lbl_farbe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_farbe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_farbe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_farbe.Location = New System.Drawing.Point(592, 5)
        Me.lbl_farbe.Name = "lbl_farbe"
        Me.lbl_farbe.Size = New System.Drawing.Size(64, 16)
        Me.lbl_farbe.TabIndex = 36
        Me.lbl_farbe.Text = "Farbe"
        Me.lbl_farbe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lbl_farbe, "Farbe der Ressource")
        '
        'rb_secondary
        '
        Me.rb_secondary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb_secondary.Enabled = False
        Me.rb_secondary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rb_secondary.Location = New System.Drawing.Point(481, 6)
        Me.rb_secondary.Name = "rb_secondary"
        Me.rb_secondary.Size = New System.Drawing.Size(43, 15)
        Me.rb_secondary.TabIndex = 35
        Me.rb_secondary.Text = "Sek."
        '
        'rb_primary
        '
        Me.rb_primary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rb_primary.Enabled = False
        Me.rb_primary.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rb_primary.Location = New System.Drawing.Point(442, 6)
        Me.rb_primary.Name = "rb_primary"
        Me.rb_primary.Size = New System.Drawing.Size(43, 15)
        Me.rb_primary.TabIndex = 34
        Me.rb_primary.Text = "Pri."
        '
        'txt_RessName
        '
        Me.txt_RessName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RessName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_RessName.Location = New System.Drawing.Point(10, 6)
        Me.txt_RessName.Name = "txt_RessName"
        Me.txt_RessName.Size = New System.Drawing.Size(426, 23)
        Me.txt_RessName.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txt_RessName, "Name der Ressource")
        '
        'btn_up
        '
        Me.btn_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_up.BackColor = System.Drawing.Color.Transparent
        Me.btn_up.BackgroundImage = CType(resources.GetObject("btn_up.BackgroundImage"), System.Drawing.Image)
        Me.btn_up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_up.FlatAppearance.BorderSize = 0
        Me.btn_up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_up.Location = New System.Drawing.Point(34, 243)
        Me.btn_up.Name = "btn_up"
        Me.btn_up.Size = New System.Drawing.Size(21, 21)
        Me.btn_up.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btn_up, "Nach oben verschieben")
        Me.btn_up.UseVisualStyleBackColor = False
        '
        'btn_down
        '
        Me.btn_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_down.BackColor = System.Drawing.Color.Transparent
        Me.btn_down.BackgroundImage = CType(resources.GetObject("btn_down.BackgroundImage"), System.Drawing.Image)
        Me.btn_down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_down.FlatAppearance.BorderSize = 0
        Me.btn_down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_down.Location = New System.Drawing.Point(4, 243)
        Me.btn_down.Name = "btn_down"
        Me.btn_down.Size = New System.Drawing.Size(21, 21)
        Me.btn_down.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btn_down, "Nach unten verschieben")
        Me.btn_down.UseVisualStyleBackColor = False
        '
        'lbl_RessID
        '
        Me.lbl_RessID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_RessID.AutoSize = True
        Me.lbl_RessID.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_RessID.Location = New System.Drawing.Point(444, 19)
        Me.lbl_RessID.Name = "lbl_RessID"
        Me.lbl_RessID.Size = New System.Drawing.Size(41, 13)
        Me.lbl_RessID.TabIndex = 52
        Me.lbl_RessID.Text = "RessID"
        '
        'uc_Ressource
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.panel_main)
        Me.Name = "uc_Ressource"
        Me.Size = New System.Drawing.Size(666, 275)
        Me.panel_main.ResumeLayout(False)
        Me.panel_main.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel_main As Qios.DevSuite.Components.QPanel
    Friend WithEvents btn_down As System.Windows.Forms.Button
    Friend WithEvents btn_up As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txt_RessName As System.Windows.Forms.TextBox
    Friend WithEvents rb_secondary As System.Windows.Forms.RadioButton
    Friend WithEvents rb_primary As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_farbe As System.Windows.Forms.Label
    Friend WithEvents ll_delete As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_cancel As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_Save As System.Windows.Forms.LinkLabel
    Friend WithEvents txt_Intervall As System.Windows.Forms.TextBox
    Friend WithEvents ll_Ressourcen As System.Windows.Forms.LinkLabel
    Friend WithEvents clst_primary As System.Windows.Forms.CheckedListBox
    Friend WithEvents txt_anzahlPrimary As System.Windows.Forms.TextBox
    Friend WithEvents lbl_AnzahlPrimaryRes As System.Windows.Forms.Label
    Friend WithEvents ll_UserRechte As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_RessID As System.Windows.Forms.Label

End Class
