<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecallPatternItem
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBezeichnung = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTWMJQ_Wert = New System.Windows.Forms.TextBox()
        Me.comboTMWJQ = New System.Windows.Forms.ComboBox()
        Me.btn_del = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Apply = New System.Windows.Forms.Button()
        Me.lv_RecalPatterItems = New System.Windows.Forms.ListView()
        Me.txt_id = New System.Windows.Forms.TextBox()
        Me.txt_Update = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(156, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Bezeichnung"
        '
        'txtBezeichnung
        '
        Me.txtBezeichnung.Location = New System.Drawing.Point(159, 40)
        Me.txtBezeichnung.Name = "txtBezeichnung"
        Me.txtBezeichnung.Size = New System.Drawing.Size(289, 20)
        Me.txtBezeichnung.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(156, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Zyklus"
        '
        'txtTWMJQ_Wert
        '
        Me.txtTWMJQ_Wert.Location = New System.Drawing.Point(159, 121)
        Me.txtTWMJQ_Wert.Name = "txtTWMJQ_Wert"
        Me.txtTWMJQ_Wert.Size = New System.Drawing.Size(66, 20)
        Me.txtTWMJQ_Wert.TabIndex = 4
        Me.txtTWMJQ_Wert.Text = "1"
        '
        'comboTMWJQ
        '
        Me.comboTMWJQ.FormattingEnabled = True
        Me.comboTMWJQ.Items.AddRange(New Object() {"Tag(e)", "Woche(n)", "Monat(e)", "Jahr(e)", "Quartal(e)"})
        Me.comboTMWJQ.Location = New System.Drawing.Point(270, 119)
        Me.comboTMWJQ.Name = "comboTMWJQ"
        Me.comboTMWJQ.Size = New System.Drawing.Size(121, 21)
        Me.comboTMWJQ.TabIndex = 5
        Me.comboTMWJQ.Text = "Tag(e)"
        '
        'btn_del
        '
        Me.btn_del.Location = New System.Drawing.Point(13, 245)
        Me.btn_del.Name = "btn_del"
        Me.btn_del.Size = New System.Drawing.Size(111, 23)
        Me.btn_del.TabIndex = 6
        Me.btn_del.Text = "Eintrag löschen"
        Me.btn_del.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(159, 245)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(96, 23)
        Me.btn_save.TabIndex = 7
        Me.btn_save.Text = "<- Neuer Eintrag"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_Apply
        '
        Me.btn_Apply.Location = New System.Drawing.Point(374, 245)
        Me.btn_Apply.Name = "btn_Apply"
        Me.btn_Apply.Size = New System.Drawing.Size(93, 23)
        Me.btn_Apply.TabIndex = 8
        Me.btn_Apply.Text = "Übernehmen"
        Me.btn_Apply.UseVisualStyleBackColor = True
        '
        'lv_RecalPatterItems
        '
        Me.lv_RecalPatterItems.Location = New System.Drawing.Point(13, 13)
        Me.lv_RecalPatterItems.Name = "lv_RecalPatterItems"
        Me.lv_RecalPatterItems.Size = New System.Drawing.Size(121, 205)
        Me.lv_RecalPatterItems.TabIndex = 9
        Me.lv_RecalPatterItems.UseCompatibleStateImageBehavior = False
        Me.lv_RecalPatterItems.View = System.Windows.Forms.View.List
        '
        'txt_id
        '
        Me.txt_id.Location = New System.Drawing.Point(348, 6)
        Me.txt_id.Name = "txt_id"
        Me.txt_id.Size = New System.Drawing.Size(100, 20)
        Me.txt_id.TabIndex = 10
        '
        'txt_Update
        '
        Me.txt_Update.Location = New System.Drawing.Point(270, 244)
        Me.txt_Update.Name = "txt_Update"
        Me.txt_Update.Size = New System.Drawing.Size(75, 23)
        Me.txt_Update.TabIndex = 11
        Me.txt_Update.Text = "Update"
        Me.txt_Update.UseVisualStyleBackColor = True
        '
        'frmRecallPatternItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 280)
        Me.Controls.Add(Me.txt_Update)
        Me.Controls.Add(Me.txt_id)
        Me.Controls.Add(Me.lv_RecalPatterItems)
        Me.Controls.Add(Me.btn_Apply)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_del)
        Me.Controls.Add(Me.comboTMWJQ)
        Me.Controls.Add(Me.txtTWMJQ_Wert)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBezeichnung)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmRecallPatternItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmRecallPatternItem"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBezeichnung As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtTWMJQ_Wert As System.Windows.Forms.TextBox
    Friend WithEvents comboTMWJQ As System.Windows.Forms.ComboBox
    Friend WithEvents btn_del As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Apply As System.Windows.Forms.Button
    Friend WithEvents lv_RecalPatterItems As System.Windows.Forms.ListView
    Friend WithEvents txt_id As System.Windows.Forms.TextBox
    Friend WithEvents txt_Update As System.Windows.Forms.Button
End Class
