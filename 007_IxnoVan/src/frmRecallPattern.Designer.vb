<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecallPattern
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecallPattern))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Bezeichnung = New System.Windows.Forms.TextBox
        Me.lv_RecallPatternItems = New System.Windows.Forms.ListView
        Me.btn_addItem = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_delItem = New System.Windows.Forms.Button
        Me.txtTWMJQ_Wert = New System.Windows.Forms.TextBox
        Me.txtBezeichnung = New System.Windows.Forms.TextBox
        Me.ComboTMWJQ = New System.Windows.Forms.ComboBox
        Me.btn_SaveItem = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_LVIndex = New System.Windows.Forms.TextBox
        Me.txt_id = New System.Windows.Forms.TextBox
        Me.btn_AddRecallItem = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Recall Vorlage"
        '
        'txt_Bezeichnung
        '
        Me.txt_Bezeichnung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Bezeichnung.Location = New System.Drawing.Point(117, 10)
        Me.txt_Bezeichnung.Name = "txt_Bezeichnung"
        Me.txt_Bezeichnung.Size = New System.Drawing.Size(333, 20)
        Me.txt_Bezeichnung.TabIndex = 1
        '
        'lv_RecallPatternItems
        '
        Me.lv_RecallPatternItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_RecallPatternItems.Location = New System.Drawing.Point(17, 46)
        Me.lv_RecallPatternItems.Name = "lv_RecallPatternItems"
        Me.lv_RecallPatternItems.Size = New System.Drawing.Size(421, 99)
        Me.lv_RecallPatternItems.TabIndex = 2
        Me.lv_RecallPatternItems.UseCompatibleStateImageBehavior = False
        Me.lv_RecallPatternItems.View = System.Windows.Forms.View.List
        '
        'btn_addItem
        '
        Me.btn_addItem.Location = New System.Drawing.Point(29, 224)
        Me.btn_addItem.Name = "btn_addItem"
        Me.btn_addItem.Size = New System.Drawing.Size(75, 23)
        Me.btn_addItem.TabIndex = 3
        Me.btn_addItem.Text = "Hinzufügen"
        Me.btn_addItem.UseVisualStyleBackColor = True
        Me.btn_addItem.Visible = False
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(375, 224)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 4
        Me.btn_cancel.Text = "Abbrechen"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save.Location = New System.Drawing.Point(294, 224)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 5
        Me.btn_save.Text = "Speichern"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_delItem
        '
        Me.btn_delItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_delItem.Location = New System.Drawing.Point(363, 151)
        Me.btn_delItem.Name = "btn_delItem"
        Me.btn_delItem.Size = New System.Drawing.Size(75, 23)
        Me.btn_delItem.TabIndex = 6
        Me.btn_delItem.Text = "Löschen"
        Me.btn_delItem.UseVisualStyleBackColor = True
        '
        'txtTWMJQ_Wert
        '
        Me.txtTWMJQ_Wert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTWMJQ_Wert.Location = New System.Drawing.Point(250, 19)
        Me.txtTWMJQ_Wert.Name = "txtTWMJQ_Wert"
        Me.txtTWMJQ_Wert.Size = New System.Drawing.Size(36, 20)
        Me.txtTWMJQ_Wert.TabIndex = 7
        Me.txtTWMJQ_Wert.Text = "1"
        '
        'txtBezeichnung
        '
        Me.txtBezeichnung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBezeichnung.Location = New System.Drawing.Point(17, 19)
        Me.txtBezeichnung.Name = "txtBezeichnung"
        Me.txtBezeichnung.Size = New System.Drawing.Size(227, 20)
        Me.txtBezeichnung.TabIndex = 8
        '
        'ComboTMWJQ
        '
        Me.ComboTMWJQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboTMWJQ.FormattingEnabled = True
        Me.ComboTMWJQ.Items.AddRange(New Object() {"Tag(e)", "Woche(n)", "Monat(e)", "Jahr(e)", "Quartal(e)"})
        Me.ComboTMWJQ.Location = New System.Drawing.Point(292, 19)
        Me.ComboTMWJQ.Name = "ComboTMWJQ"
        Me.ComboTMWJQ.Size = New System.Drawing.Size(66, 21)
        Me.ComboTMWJQ.TabIndex = 12
        Me.ComboTMWJQ.Text = "Tag(e)"
        '
        'btn_SaveItem
        '
        Me.btn_SaveItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_SaveItem.Enabled = False
        Me.btn_SaveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SaveItem.Location = New System.Drawing.Point(369, 17)
        Me.btn_SaveItem.Name = "btn_SaveItem"
        Me.btn_SaveItem.Size = New System.Drawing.Size(31, 23)
        Me.btn_SaveItem.TabIndex = 13
        Me.btn_SaveItem.Text = "*"
        Me.btn_SaveItem.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txt_LVIndex)
        Me.GroupBox1.Controls.Add(Me.txt_id)
        Me.GroupBox1.Controls.Add(Me.btn_AddRecallItem)
        Me.GroupBox1.Controls.Add(Me.btn_delItem)
        Me.GroupBox1.Controls.Add(Me.txtBezeichnung)
        Me.GroupBox1.Controls.Add(Me.btn_SaveItem)
        Me.GroupBox1.Controls.Add(Me.txtTWMJQ_Wert)
        Me.GroupBox1.Controls.Add(Me.ComboTMWJQ)
        Me.GroupBox1.Controls.Add(Me.lv_RecallPatternItems)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 182)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'txt_LVIndex
        '
        Me.txt_LVIndex.Location = New System.Drawing.Point(85, 153)
        Me.txt_LVIndex.Name = "txt_LVIndex"
        Me.txt_LVIndex.Size = New System.Drawing.Size(56, 20)
        Me.txt_LVIndex.TabIndex = 16
        Me.txt_LVIndex.Visible = False
        '
        'txt_id
        '
        Me.txt_id.Location = New System.Drawing.Point(17, 153)
        Me.txt_id.Name = "txt_id"
        Me.txt_id.Size = New System.Drawing.Size(62, 20)
        Me.txt_id.TabIndex = 15
        Me.txt_id.Visible = False
        '
        'btn_AddRecallItem
        '
        Me.btn_AddRecallItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_AddRecallItem.Location = New System.Drawing.Point(407, 17)
        Me.btn_AddRecallItem.Name = "btn_AddRecallItem"
        Me.btn_AddRecallItem.Size = New System.Drawing.Size(31, 23)
        Me.btn_AddRecallItem.TabIndex = 14
        Me.btn_AddRecallItem.Text = "+"
        Me.btn_AddRecallItem.UseVisualStyleBackColor = True
        '
        'frmRecallPattern
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 259)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_addItem)
        Me.Controls.Add(Me.txt_Bezeichnung)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRecallPattern"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vorlage Bearbeiten"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Bezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents lv_RecallPatternItems As System.Windows.Forms.ListView
    Friend WithEvents btn_addItem As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_delItem As System.Windows.Forms.Button
    Friend WithEvents txtTWMJQ_Wert As System.Windows.Forms.TextBox
    Friend WithEvents txtBezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents ComboTMWJQ As System.Windows.Forms.ComboBox
    Friend WithEvents btn_SaveItem As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_AddRecallItem As System.Windows.Forms.Button
    Friend WithEvents txt_id As System.Windows.Forms.TextBox
    Friend WithEvents txt_LVIndex As System.Windows.Forms.TextBox
End Class
