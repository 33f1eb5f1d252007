Partial Class FormErinnern
#Region " Windows Form Designer generated code "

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
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents cbx_wiederErinnern As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_termin As System.Windows.Forms.Label
    Friend WithEvents cmb_erinnern As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btn_ok = New System.Windows.Forms.Button
        Me.cbx_wiederErinnern = New System.Windows.Forms.CheckBox
        Me.cmb_erinnern = New System.Windows.Forms.ComboBox
        Me.lbl_termin = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btn_ok
        '
        Me.btn_ok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_ok.Location = New System.Drawing.Point(15, 143)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(104, 40)
        Me.btn_ok.TabIndex = 0
        Me.btn_ok.Text = "OK"
        '
        'cbx_wiederErinnern
        '
        Me.cbx_wiederErinnern.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cbx_wiederErinnern.Location = New System.Drawing.Point(132, 136)
        Me.cbx_wiederErinnern.Name = "cbx_wiederErinnern"
        Me.cbx_wiederErinnern.Size = New System.Drawing.Size(144, 21)
        Me.cbx_wiederErinnern.TabIndex = 1
        Me.cbx_wiederErinnern.Text = "WIEDER ERINNERN"
        '
        'cmb_erinnern
        '
        Me.cmb_erinnern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_erinnern.Location = New System.Drawing.Point(132, 160)
        Me.cmb_erinnern.Name = "cmb_erinnern"
        Me.cmb_erinnern.Size = New System.Drawing.Size(144, 21)
        Me.cmb_erinnern.TabIndex = 2
        '
        'lbl_termin
        '
        Me.lbl_termin.Location = New System.Drawing.Point(15, 69)
        Me.lbl_termin.Name = "lbl_termin"
        Me.lbl_termin.Size = New System.Drawing.Size(261, 64)
        Me.lbl_termin.TabIndex = 3
        Me.lbl_termin.Text = "Label1"
        '
        'FormErinnern
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(288, 195)
        Me.Controls.Add(Me.lbl_termin)
        Me.Controls.Add(Me.cmb_erinnern)
        Me.Controls.Add(Me.cbx_wiederErinnern)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormErinnern"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormErinnern"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
