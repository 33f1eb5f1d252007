<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewRecall
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewRecall))
        Me.tv_RecallPattern = New System.Windows.Forms.TreeView
        Me.dtp_StartDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_Bez = New System.Windows.Forms.TextBox
        Me.lv_RecallItems = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.btn_cancel = New Qios.DevSuite.Components.QButton
        Me.btn_ok = New Qios.DevSuite.Components.QButton
        Me.btn_EditRecallPattern = New Qios.DevSuite.Components.QButton
        Me.btn_getPatient = New Qios.DevSuite.Components.QButton
        Me.txt_PatID = New System.Windows.Forms.TextBox
        Me.txt_PatName = New System.Windows.Forms.TextBox
        Me.txt_PatTel = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_UpdateItem = New Qios.DevSuite.Components.QButton
        Me.ComboTMWJQ = New System.Windows.Forms.ComboBox
        Me.txt_ItemWert = New System.Windows.Forms.TextBox
        Me.txt_ItemBez = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt_LVIndex = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tv_RecallPattern
        '
        Me.tv_RecallPattern.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tv_RecallPattern.Location = New System.Drawing.Point(22, 87)
        Me.tv_RecallPattern.Name = "tv_RecallPattern"
        Me.tv_RecallPattern.Size = New System.Drawing.Size(158, 265)
        Me.tv_RecallPattern.TabIndex = 0
        '
        'dtp_StartDate
        '
        Me.dtp_StartDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_StartDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtp_StartDate.Location = New System.Drawing.Point(77, 15)
        Me.dtp_StartDate.Name = "dtp_StartDate"
        Me.dtp_StartDate.Size = New System.Drawing.Size(294, 20)
        Me.dtp_StartDate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Startdatum:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Recall:"
        '
        'txt_Bez
        '
        Me.txt_Bez.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Bez.Location = New System.Drawing.Point(77, 41)
        Me.txt_Bez.Name = "txt_Bez"
        Me.txt_Bez.Size = New System.Drawing.Size(297, 20)
        Me.txt_Bez.TabIndex = 4
        '
        'lv_RecallItems
        '
        Me.lv_RecallItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv_RecallItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lv_RecallItems.FullRowSelect = True
        Me.lv_RecallItems.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lv_RecallItems.Location = New System.Drawing.Point(6, 95)
        Me.lv_RecallItems.Name = "lv_RecallItems"
        Me.lv_RecallItems.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lv_RecallItems.Size = New System.Drawing.Size(368, 86)
        Me.lv_RecallItems.TabIndex = 5
        Me.lv_RecallItems.UseCompatibleStateImageBehavior = False
        Me.lv_RecallItems.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 235
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_cancel.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_cancel.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_cancel.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_cancel.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_cancel.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_cancel.Image = Nothing
        Me.btn_cancel.Location = New System.Drawing.Point(494, 358)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 6
        Me.btn_cancel.Text = "Abbrechen"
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
        Me.btn_ok.Location = New System.Drawing.Point(413, 358)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 23)
        Me.btn_ok.TabIndex = 7
        Me.btn_ok.Text = "Speichern"
        '
        'btn_EditRecallPattern
        '
        Me.btn_EditRecallPattern.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_EditRecallPattern.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_EditRecallPattern.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_EditRecallPattern.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_EditRecallPattern.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_EditRecallPattern.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_EditRecallPattern.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_EditRecallPattern.Image = Nothing
        Me.btn_EditRecallPattern.Location = New System.Drawing.Point(22, 358)
        Me.btn_EditRecallPattern.Name = "btn_EditRecallPattern"
        Me.btn_EditRecallPattern.Size = New System.Drawing.Size(158, 23)
        Me.btn_EditRecallPattern.TabIndex = 8
        Me.btn_EditRecallPattern.Text = "Liste bearbeiten"
        '
        'btn_getPatient
        '
        Me.btn_getPatient.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_getPatient.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_getPatient.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_getPatient.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_getPatient.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_getPatient.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_getPatient.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_getPatient.Image = Nothing
        Me.btn_getPatient.Location = New System.Drawing.Point(327, 40)
        Me.btn_getPatient.Name = "btn_getPatient"
        Me.btn_getPatient.Size = New System.Drawing.Size(53, 23)
        Me.btn_getPatient.TabIndex = 9
        Me.btn_getPatient.Text = "Patient"
        '
        'txt_PatID
        '
        Me.txt_PatID.Location = New System.Drawing.Point(3, 15)
        Me.txt_PatID.Name = "txt_PatID"
        Me.txt_PatID.Size = New System.Drawing.Size(77, 20)
        Me.txt_PatID.TabIndex = 10
        '
        'txt_PatName
        '
        Me.txt_PatName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_PatName.Location = New System.Drawing.Point(3, 42)
        Me.txt_PatName.Name = "txt_PatName"
        Me.txt_PatName.Size = New System.Drawing.Size(316, 20)
        Me.txt_PatName.TabIndex = 11
        '
        'txt_PatTel
        '
        Me.txt_PatTel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_PatTel.Location = New System.Drawing.Point(86, 15)
        Me.txt_PatTel.Name = "txt_PatTel"
        Me.txt_PatTel.Size = New System.Drawing.Size(291, 20)
        Me.txt_PatTel.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.btn_UpdateItem)
        Me.GroupBox1.Controls.Add(Me.ComboTMWJQ)
        Me.GroupBox1.Controls.Add(Me.txt_ItemWert)
        Me.GroupBox1.Controls.Add(Me.txt_ItemBez)
        Me.GroupBox1.Controls.Add(Me.txt_Bez)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lv_RecallItems)
        Me.GroupBox1.Controls.Add(Me.dtp_StartDate)
        Me.GroupBox1.Location = New System.Drawing.Point(189, 163)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(383, 189)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'btn_UpdateItem
        '
        Me.btn_UpdateItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_UpdateItem.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UpdateItem.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UpdateItem.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.btn_UpdateItem.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_UpdateItem.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_UpdateItem.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_UpdateItem.Image = Nothing
        Me.btn_UpdateItem.Location = New System.Drawing.Point(357, 66)
        Me.btn_UpdateItem.Name = "btn_UpdateItem"
        Me.btn_UpdateItem.Size = New System.Drawing.Size(20, 23)
        Me.btn_UpdateItem.TabIndex = 14
        Me.btn_UpdateItem.Text = "*"
        '
        'ComboTMWJQ
        '
        Me.ComboTMWJQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboTMWJQ.FormattingEnabled = True
        Me.ComboTMWJQ.Items.AddRange(New Object() {"Tag(e)", "Woche(n)", "Monat(e)", "Jahr(e)", "Quartal(e)"})
        Me.ComboTMWJQ.Location = New System.Drawing.Point(284, 68)
        Me.ComboTMWJQ.Name = "ComboTMWJQ"
        Me.ComboTMWJQ.Size = New System.Drawing.Size(66, 21)
        Me.ComboTMWJQ.TabIndex = 13
        Me.ComboTMWJQ.Text = "Tag(e)"
        '
        'txt_ItemWert
        '
        Me.txt_ItemWert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ItemWert.Location = New System.Drawing.Point(230, 68)
        Me.txt_ItemWert.Name = "txt_ItemWert"
        Me.txt_ItemWert.Size = New System.Drawing.Size(48, 20)
        Me.txt_ItemWert.TabIndex = 7
        '
        'txt_ItemBez
        '
        Me.txt_ItemBez.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_ItemBez.Location = New System.Drawing.Point(7, 68)
        Me.txt_ItemBez.Name = "txt_ItemBez"
        Me.txt_ItemBez.Size = New System.Drawing.Size(217, 20)
        Me.txt_ItemBez.TabIndex = 6
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txt_PatTel)
        Me.GroupBox2.Controls.Add(Me.btn_getPatient)
        Me.GroupBox2.Controls.Add(Me.txt_PatID)
        Me.GroupBox2.Controls.Add(Me.txt_PatName)
        Me.GroupBox2.Location = New System.Drawing.Point(189, 87)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(383, 70)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Patient"
        '
        'txt_LVIndex
        '
        Me.txt_LVIndex.Location = New System.Drawing.Point(41, 163)
        Me.txt_LVIndex.Name = "txt_LVIndex"
        Me.txt_LVIndex.Size = New System.Drawing.Size(100, 20)
        Me.txt_LVIndex.TabIndex = 16
        '
        'frmNewRecall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 407)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_EditRecallPattern)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.tv_RecallPattern)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txt_LVIndex)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNewRecall"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Neuer Recall"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tv_RecallPattern As System.Windows.Forms.TreeView
    Friend WithEvents dtp_StartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Bez As System.Windows.Forms.TextBox
    Friend WithEvents lv_RecallItems As System.Windows.Forms.ListView
    Friend WithEvents btn_cancel As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_ok As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_EditRecallPattern As Qios.DevSuite.Components.QButton
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btn_getPatient As Qios.DevSuite.Components.QButton
    Friend WithEvents txt_PatID As System.Windows.Forms.TextBox
    Friend WithEvents txt_PatName As System.Windows.Forms.TextBox
    Friend WithEvents txt_PatTel As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_ItemWert As System.Windows.Forms.TextBox
    Friend WithEvents txt_ItemBez As System.Windows.Forms.TextBox
    Friend WithEvents btn_UpdateItem As Qios.DevSuite.Components.QButton
    Friend WithEvents ComboTMWJQ As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_LVIndex As System.Windows.Forms.TextBox
End Class
