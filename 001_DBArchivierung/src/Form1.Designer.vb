Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents lbl_ende As System.Windows.Forms.Label
    Friend WithEvents lbl_beginn As System.Windows.Forms.Label
    Friend WithEvents dt_ende As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_beginn As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_db_quelle As System.Windows.Forms.TextBox
    Friend WithEvents lbl_quelle As System.Windows.Forms.Label
    Friend WithEvents btn_archivieren As System.Windows.Forms.Button
    Friend WithEvents btn_ende As System.Windows.Forms.Button
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents lbl_archiv As System.Windows.Forms.Label
    Friend WithEvents Button_Reorg As System.Windows.Forms.Button
    Friend WithEvents txt_db_archiv As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbl_ende = New System.Windows.Forms.Label
        Me.lbl_beginn = New System.Windows.Forms.Label
        Me.dt_ende = New System.Windows.Forms.DateTimePicker
        Me.dt_beginn = New System.Windows.Forms.DateTimePicker
        Me.txt_db_quelle = New System.Windows.Forms.TextBox
        Me.lbl_quelle = New System.Windows.Forms.Label
        Me.btn_archivieren = New System.Windows.Forms.Button
        Me.btn_ende = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.lbl_archiv = New System.Windows.Forms.Label
        Me.txt_db_archiv = New System.Windows.Forms.TextBox
        Me.Button_Reorg = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl_ende
        '
        Me.lbl_ende.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_ende.Location = New System.Drawing.Point(152, 128)
        Me.lbl_ende.Name = "lbl_ende"
        Me.lbl_ende.Size = New System.Drawing.Size(48, 20)
        Me.lbl_ende.TabIndex = 15
        Me.lbl_ende.Text = "Ende:"
        Me.lbl_ende.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_beginn
        '
        Me.lbl_beginn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_beginn.Location = New System.Drawing.Point(8, 128)
        Me.lbl_beginn.Name = "lbl_beginn"
        Me.lbl_beginn.Size = New System.Drawing.Size(48, 20)
        Me.lbl_beginn.TabIndex = 14
        Me.lbl_beginn.Text = "Beginn:"
        Me.lbl_beginn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dt_ende
        '
        Me.dt_ende.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_ende.Location = New System.Drawing.Point(200, 128)
        Me.dt_ende.Name = "dt_ende"
        Me.dt_ende.Size = New System.Drawing.Size(80, 20)
        Me.dt_ende.TabIndex = 13
        '
        'dt_beginn
        '
        Me.dt_beginn.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_beginn.Location = New System.Drawing.Point(56, 128)
        Me.dt_beginn.Name = "dt_beginn"
        Me.dt_beginn.Size = New System.Drawing.Size(80, 20)
        Me.dt_beginn.TabIndex = 12
        '
        'txt_db_quelle
        '
        Me.txt_db_quelle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_db_quelle.Enabled = False
        Me.txt_db_quelle.Location = New System.Drawing.Point(8, 32)
        Me.txt_db_quelle.Name = "txt_db_quelle"
        Me.txt_db_quelle.Size = New System.Drawing.Size(408, 20)
        Me.txt_db_quelle.TabIndex = 11
        '
        'lbl_quelle
        '
        Me.lbl_quelle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_quelle.Location = New System.Drawing.Point(8, 8)
        Me.lbl_quelle.Name = "lbl_quelle"
        Me.lbl_quelle.Size = New System.Drawing.Size(100, 20)
        Me.lbl_quelle.TabIndex = 16
        Me.lbl_quelle.Text = "Quell-Datenbank:"
        Me.lbl_quelle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_archivieren
        '
        Me.btn_archivieren.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_archivieren.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_archivieren.Location = New System.Drawing.Point(8, 162)
        Me.btn_archivieren.Name = "btn_archivieren"
        Me.btn_archivieren.Size = New System.Drawing.Size(272, 33)
        Me.btn_archivieren.TabIndex = 17
        Me.btn_archivieren.Text = "Archivieren"
        '
        'btn_ende
        '
        Me.btn_ende.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ende.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_ende.Location = New System.Drawing.Point(328, 210)
        Me.btn_ende.Name = "btn_ende"
        Me.btn_ende.Size = New System.Drawing.Size(88, 24)
        Me.btn_ende.TabIndex = 18
        Me.btn_ende.Text = "Ende"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 240)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(424, 22)
        Me.StatusBar1.TabIndex = 19
        Me.StatusBar1.Text = "Meldungen"
        '
        'lbl_archiv
        '
        Me.lbl_archiv.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_archiv.Location = New System.Drawing.Point(8, 56)
        Me.lbl_archiv.Name = "lbl_archiv"
        Me.lbl_archiv.Size = New System.Drawing.Size(100, 20)
        Me.lbl_archiv.TabIndex = 21
        Me.lbl_archiv.Text = "Archiv-Datenbank:"
        Me.lbl_archiv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_db_archiv
        '
        Me.txt_db_archiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_db_archiv.Enabled = False
        Me.txt_db_archiv.Location = New System.Drawing.Point(8, 80)
        Me.txt_db_archiv.Name = "txt_db_archiv"
        Me.txt_db_archiv.Size = New System.Drawing.Size(408, 20)
        Me.txt_db_archiv.TabIndex = 20
        '
        'Button_Reorg
        '
        Me.Button_Reorg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Reorg.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button_Reorg.Location = New System.Drawing.Point(8, 201)
        Me.Button_Reorg.Name = "Button_Reorg"
        Me.Button_Reorg.Size = New System.Drawing.Size(272, 33)
        Me.Button_Reorg.TabIndex = 22
        Me.Button_Reorg.Text = "DB reorganisieren"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 262)
        Me.Controls.Add(Me.Button_Reorg)
        Me.Controls.Add(Me.lbl_archiv)
        Me.Controls.Add(Me.txt_db_archiv)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.btn_ende)
        Me.Controls.Add(Me.btn_archivieren)
        Me.Controls.Add(Me.lbl_quelle)
        Me.Controls.Add(Me.lbl_ende)
        Me.Controls.Add(Me.lbl_beginn)
        Me.Controls.Add(Me.dt_ende)
        Me.Controls.Add(Me.dt_beginn)
        Me.Controls.Add(Me.txt_db_quelle)
        Me.MinimumSize = New System.Drawing.Size(424, 248)
        Me.Name = "Form1"
        Me.Text = "DB Archivierung"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
