<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class contrRecall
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
        Me.lv_RecallItems = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.grpbx_RecallItems = New System.Windows.Forms.GroupBox
        Me.panel_StatusColor = New System.Windows.Forms.Panel
        Me.txt_RecallInfo1 = New System.Windows.Forms.TextBox
        Me.txt_RecallInfo2 = New System.Windows.Forms.TextBox
        Me.lbl_Faellig = New System.Windows.Forms.Label
        Me.ll_Erledigt = New System.Windows.Forms.LinkLabel
        Me.ll_Expand = New System.Windows.Forms.LinkLabel
        Me.ll_Bearbeiten = New System.Windows.Forms.LinkLabel
        Me.panel_Edit = New System.Windows.Forms.Panel
        Me.txt_TWMJ_Wert = New System.Windows.Forms.TextBox
        Me.ComboTMWJQ = New System.Windows.Forms.ComboBox
        Me.txt_ItemBez = New System.Windows.Forms.TextBox
        Me.txt_RecallBez = New System.Windows.Forms.TextBox
        Me.txt_Pat = New System.Windows.Forms.TextBox
        Me.ll_Patient = New System.Windows.Forms.LinkLabel
        Me.ll_Speichern = New System.Windows.Forms.LinkLabel
        Me.ll_Schliessen = New System.Windows.Forms.LinkLabel
        Me.ll_loeschen = New System.Windows.Forms.LinkLabel
        Me.ll_Zuruecksetzen = New System.Windows.Forms.LinkLabel
        Me.ll_Patientaufrufen = New System.Windows.Forms.LinkLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpbx_RecallItems.SuspendLayout()
        Me.panel_StatusColor.SuspendLayout()
        Me.panel_Edit.SuspendLayout()
        Me.SuspendLayout()
        '
        'lv_RecallItems
        '
        Me.lv_RecallItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_RecallItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lv_RecallItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lv_RecallItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv_RecallItems.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lv_RecallItems.Location = New System.Drawing.Point(6, 13)
        Me.lv_RecallItems.Name = "lv_RecallItems"
        Me.lv_RecallItems.Size = New System.Drawing.Size(404, 89)
        Me.lv_RecallItems.TabIndex = 0
        Me.lv_RecallItems.UseCompatibleStateImageBehavior = False
        Me.lv_RecallItems.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Recalls"
        Me.ColumnHeader1.Width = 382
        '
        'grpbx_RecallItems
        '
        Me.grpbx_RecallItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbx_RecallItems.Controls.Add(Me.lv_RecallItems)
        Me.grpbx_RecallItems.Location = New System.Drawing.Point(43, 67)
        Me.grpbx_RecallItems.Name = "grpbx_RecallItems"
        Me.grpbx_RecallItems.Size = New System.Drawing.Size(416, 108)
        Me.grpbx_RecallItems.TabIndex = 1
        Me.grpbx_RecallItems.TabStop = False
        '
        'panel_StatusColor
        '
        Me.panel_StatusColor.BackColor = System.Drawing.Color.LightGray
        Me.panel_StatusColor.Controls.Add(Me.ll_Patientaufrufen)
        Me.panel_StatusColor.Location = New System.Drawing.Point(0, 0)
        Me.panel_StatusColor.Name = "panel_StatusColor"
        Me.panel_StatusColor.Size = New System.Drawing.Size(37, 178)
        Me.panel_StatusColor.TabIndex = 2
        '
        'txt_RecallInfo1
        '
        Me.txt_RecallInfo1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RecallInfo1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_RecallInfo1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_RecallInfo1.Location = New System.Drawing.Point(43, 3)
        Me.txt_RecallInfo1.Name = "txt_RecallInfo1"
        Me.txt_RecallInfo1.Size = New System.Drawing.Size(410, 15)
        Me.txt_RecallInfo1.TabIndex = 3
        Me.txt_RecallInfo1.Text = "Patienteninformationen"
        '
        'txt_RecallInfo2
        '
        Me.txt_RecallInfo2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RecallInfo2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_RecallInfo2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_RecallInfo2.Location = New System.Drawing.Point(43, 24)
        Me.txt_RecallInfo2.Name = "txt_RecallInfo2"
        Me.txt_RecallInfo2.Size = New System.Drawing.Size(410, 15)
        Me.txt_RecallInfo2.TabIndex = 4
        Me.txt_RecallInfo2.Text = "Patienteninformationen"
        '
        'lbl_Faellig
        '
        Me.lbl_Faellig.AutoSize = True
        Me.lbl_Faellig.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Faellig.Location = New System.Drawing.Point(40, 44)
        Me.lbl_Faellig.Name = "lbl_Faellig"
        Me.lbl_Faellig.Size = New System.Drawing.Size(0, 16)
        Me.lbl_Faellig.TabIndex = 5
        '
        'll_Erledigt
        '
        Me.ll_Erledigt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_Erledigt.AutoSize = True
        Me.ll_Erledigt.Location = New System.Drawing.Point(162, 46)
        Me.ll_Erledigt.Name = "ll_Erledigt"
        Me.ll_Erledigt.Size = New System.Drawing.Size(42, 13)
        Me.ll_Erledigt.TabIndex = 6
        Me.ll_Erledigt.TabStop = True
        Me.ll_Erledigt.Text = "Erledigt"
        '
        'll_Expand
        '
        Me.ll_Expand.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_Expand.AutoSize = True
        Me.ll_Expand.Location = New System.Drawing.Point(406, 46)
        Me.ll_Expand.Name = "ll_Expand"
        Me.ll_Expand.Size = New System.Drawing.Size(48, 13)
        Me.ll_Expand.TabIndex = 7
        Me.ll_Expand.TabStop = True
        Me.ll_Expand.Text = "Details..."
        '
        'll_Bearbeiten
        '
        Me.ll_Bearbeiten.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_Bearbeiten.AutoSize = True
        Me.ll_Bearbeiten.Location = New System.Drawing.Point(288, 46)
        Me.ll_Bearbeiten.Name = "ll_Bearbeiten"
        Me.ll_Bearbeiten.Size = New System.Drawing.Size(58, 13)
        Me.ll_Bearbeiten.TabIndex = 8
        Me.ll_Bearbeiten.TabStop = True
        Me.ll_Bearbeiten.Text = "Bearbeiten"
        '
        'panel_Edit
        '
        Me.panel_Edit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_Edit.Controls.Add(Me.txt_TWMJ_Wert)
        Me.panel_Edit.Controls.Add(Me.ComboTMWJQ)
        Me.panel_Edit.Controls.Add(Me.txt_ItemBez)
        Me.panel_Edit.Controls.Add(Me.txt_RecallBez)
        Me.panel_Edit.Controls.Add(Me.txt_Pat)
        Me.panel_Edit.Controls.Add(Me.ll_Patient)
        Me.panel_Edit.Controls.Add(Me.ll_Speichern)
        Me.panel_Edit.Controls.Add(Me.ll_Schliessen)
        Me.panel_Edit.Location = New System.Drawing.Point(43, 85)
        Me.panel_Edit.Name = "panel_Edit"
        Me.panel_Edit.Size = New System.Drawing.Size(416, 72)
        Me.panel_Edit.TabIndex = 9
        Me.panel_Edit.Visible = False
        '
        'txt_TWMJ_Wert
        '
        Me.txt_TWMJ_Wert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TWMJ_Wert.Location = New System.Drawing.Point(170, 48)
        Me.txt_TWMJ_Wert.Name = "txt_TWMJ_Wert"
        Me.txt_TWMJ_Wert.Size = New System.Drawing.Size(45, 20)
        Me.txt_TWMJ_Wert.TabIndex = 6
        '
        'ComboTMWJQ
        '
        Me.ComboTMWJQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboTMWJQ.FormattingEnabled = True
        Me.ComboTMWJQ.Items.AddRange(New Object() {"Tag(e)", "Woche(n)", "Monat(e)", "Jahr(e)", "Quartal(e)"})
        Me.ComboTMWJQ.Location = New System.Drawing.Point(221, 47)
        Me.ComboTMWJQ.Name = "ComboTMWJQ"
        Me.ComboTMWJQ.Size = New System.Drawing.Size(66, 21)
        Me.ComboTMWJQ.TabIndex = 13
        Me.ComboTMWJQ.Text = "Tag(e)"
        '
        'txt_ItemBez
        '
        Me.txt_ItemBez.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ItemBez.Location = New System.Drawing.Point(6, 48)
        Me.txt_ItemBez.Name = "txt_ItemBez"
        Me.txt_ItemBez.Size = New System.Drawing.Size(158, 20)
        Me.txt_ItemBez.TabIndex = 5
        '
        'txt_RecallBez
        '
        Me.txt_RecallBez.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_RecallBez.Location = New System.Drawing.Point(6, 25)
        Me.txt_RecallBez.Name = "txt_RecallBez"
        Me.txt_RecallBez.Size = New System.Drawing.Size(344, 20)
        Me.txt_RecallBez.TabIndex = 4
        '
        'txt_Pat
        '
        Me.txt_Pat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Pat.Location = New System.Drawing.Point(6, 3)
        Me.txt_Pat.Name = "txt_Pat"
        Me.txt_Pat.Size = New System.Drawing.Size(344, 20)
        Me.txt_Pat.TabIndex = 3
        '
        'll_Patient
        '
        Me.ll_Patient.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_Patient.AutoSize = True
        Me.ll_Patient.Location = New System.Drawing.Point(370, 6)
        Me.ll_Patient.Name = "ll_Patient"
        Me.ll_Patient.Size = New System.Drawing.Size(40, 13)
        Me.ll_Patient.TabIndex = 2
        Me.ll_Patient.TabStop = True
        Me.ll_Patient.Text = "Patient"
        '
        'll_Speichern
        '
        Me.ll_Speichern.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_Speichern.AutoSize = True
        Me.ll_Speichern.Location = New System.Drawing.Point(295, 51)
        Me.ll_Speichern.Name = "ll_Speichern"
        Me.ll_Speichern.Size = New System.Drawing.Size(55, 13)
        Me.ll_Speichern.TabIndex = 1
        Me.ll_Speichern.TabStop = True
        Me.ll_Speichern.Text = "Speichern"
        '
        'll_Schliessen
        '
        Me.ll_Schliessen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_Schliessen.AutoSize = True
        Me.ll_Schliessen.Location = New System.Drawing.Point(356, 51)
        Me.ll_Schliessen.Name = "ll_Schliessen"
        Me.ll_Schliessen.Size = New System.Drawing.Size(54, 13)
        Me.ll_Schliessen.TabIndex = 0
        Me.ll_Schliessen.TabStop = True
        Me.ll_Schliessen.Text = "Schließen"
        '
        'll_loeschen
        '
        Me.ll_loeschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_loeschen.AutoSize = True
        Me.ll_loeschen.Location = New System.Drawing.Point(352, 46)
        Me.ll_loeschen.Name = "ll_loeschen"
        Me.ll_loeschen.Size = New System.Drawing.Size(48, 13)
        Me.ll_loeschen.TabIndex = 10
        Me.ll_loeschen.TabStop = True
        Me.ll_loeschen.Text = "Löschen"
        '
        'll_Zuruecksetzen
        '
        Me.ll_Zuruecksetzen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ll_Zuruecksetzen.AutoSize = True
        Me.ll_Zuruecksetzen.Location = New System.Drawing.Point(210, 46)
        Me.ll_Zuruecksetzen.Name = "ll_Zuruecksetzen"
        Me.ll_Zuruecksetzen.Size = New System.Drawing.Size(72, 13)
        Me.ll_Zuruecksetzen.TabIndex = 11
        Me.ll_Zuruecksetzen.TabStop = True
        Me.ll_Zuruecksetzen.Text = "Zurücksetzen"
        '
        'll_Patientaufrufen
        '
        Me.ll_Patientaufrufen.AutoSize = True
        Me.ll_Patientaufrufen.Location = New System.Drawing.Point(4, 24)
        Me.ll_Patientaufrufen.Name = "ll_Patientaufrufen"
        Me.ll_Patientaufrufen.Size = New System.Drawing.Size(26, 13)
        Me.ll_Patientaufrufen.TabIndex = 0
        Me.ll_Patientaufrufen.TabStop = True
        Me.ll_Patientaufrufen.Text = "Pat."
        Me.ToolTip1.SetToolTip(Me.ll_Patientaufrufen, "Patient aufrufen")
        '
        'contrRecall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.panel_Edit)
        Me.Controls.Add(Me.txt_RecallInfo2)
        Me.Controls.Add(Me.txt_RecallInfo1)
        Me.Controls.Add(Me.grpbx_RecallItems)
        Me.Controls.Add(Me.panel_StatusColor)
        Me.Controls.Add(Me.lbl_Faellig)
        Me.Controls.Add(Me.ll_Zuruecksetzen)
        Me.Controls.Add(Me.ll_Bearbeiten)
        Me.Controls.Add(Me.ll_Expand)
        Me.Controls.Add(Me.ll_Erledigt)
        Me.Controls.Add(Me.ll_loeschen)
        Me.Name = "contrRecall"
        Me.Size = New System.Drawing.Size(462, 178)
        Me.grpbx_RecallItems.ResumeLayout(False)
        Me.panel_StatusColor.ResumeLayout(False)
        Me.panel_StatusColor.PerformLayout()
        Me.panel_Edit.ResumeLayout(False)
        Me.panel_Edit.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lv_RecallItems As System.Windows.Forms.ListView
    Friend WithEvents grpbx_RecallItems As System.Windows.Forms.GroupBox
    Friend WithEvents panel_StatusColor As System.Windows.Forms.Panel
    Friend WithEvents txt_RecallInfo1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_RecallInfo2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Faellig As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ll_Erledigt As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_Expand As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_Bearbeiten As System.Windows.Forms.LinkLabel
    Friend WithEvents panel_Edit As System.Windows.Forms.Panel
    Friend WithEvents ll_Speichern As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_Schliessen As System.Windows.Forms.LinkLabel
    Friend WithEvents txt_ItemBez As System.Windows.Forms.TextBox
    Friend WithEvents txt_RecallBez As System.Windows.Forms.TextBox
    Friend WithEvents txt_Pat As System.Windows.Forms.TextBox
    Friend WithEvents ll_Patient As System.Windows.Forms.LinkLabel
    Friend WithEvents txt_TWMJ_Wert As System.Windows.Forms.TextBox
    Friend WithEvents ComboTMWJQ As System.Windows.Forms.ComboBox
    Friend WithEvents ll_loeschen As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_Zuruecksetzen As System.Windows.Forms.LinkLabel
    Friend WithEvents ll_Patientaufrufen As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
