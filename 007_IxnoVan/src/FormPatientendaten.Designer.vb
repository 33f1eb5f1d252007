<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPatientendaten
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPatientendaten))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.rb_tm = New System.Windows.Forms.RadioButton
        Me.rb_gdt = New System.Windows.Forms.RadioButton
        Me.btn_ok = New Qios.DevSuite.Components.QButton
        Me.btn_abbrechen = New Qios.DevSuite.Components.QButton
        Me.gbox_gdt_input = New System.Windows.Forms.GroupBox
        Me.cbx_loeschen = New System.Windows.Forms.CheckBox
        Me.txt_input = New System.Windows.Forms.TextBox
        Me.gbox_gdt_output = New System.Windows.Forms.GroupBox
        Me.txt_output = New System.Windows.Forms.TextBox
        Me.gbox_patient = New System.Windows.Forms.GroupBox
        Me.cbx_mitPat = New System.Windows.Forms.CheckBox
        Me.cbx_mitGeb = New System.Windows.Forms.CheckBox
        Me.rb_nachvor = New System.Windows.Forms.RadioButton
        Me.rb_vornach = New System.Windows.Forms.RadioButton
        Me.gbox_anfrage = New System.Windows.Forms.GroupBox
        Me.lbl_answerfile = New System.Windows.Forms.Label
        Me.txt_answerfile = New System.Windows.Forms.TextBox
        Me.lbl_orderfile = New System.Windows.Forms.Label
        Me.txt_orderfile = New System.Windows.Forms.TextBox
        Me.lbl_programm = New System.Windows.Forms.Label
        Me.txt_programm = New System.Windows.Forms.TextBox
        Me.rb_anfrage = New System.Windows.Forms.RadioButton
        Me.rb_QMed = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_gdt_input.SuspendLayout()
        Me.gbox_gdt_output.SuspendLayout()
        Me.gbox_patient.SuspendLayout()
        Me.gbox_anfrage.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(668, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Patientendaten - AIS Anbindung"
        '
        'rb_tm
        '
        Me.rb_tm.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_tm.Location = New System.Drawing.Point(6, 92)
        Me.rb_tm.Name = "rb_tm"
        Me.rb_tm.Size = New System.Drawing.Size(128, 18)
        Me.rb_tm.TabIndex = 0
        Me.rb_tm.Text = "Daten aus TurboMed"
        '
        'rb_gdt
        '
        Me.rb_gdt.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_gdt.Location = New System.Drawing.Point(6, 45)
        Me.rb_gdt.Name = "rb_gdt"
        Me.rb_gdt.Size = New System.Drawing.Size(144, 17)
        Me.rb_gdt.TabIndex = 1
        Me.rb_gdt.Text = "Daten über GDT Schnittstelle"
        '
        'btn_ok
        '
        Me.btn_ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ok.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_ok.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_ok.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_ok.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_ok.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_ok.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_ok.Image = Nothing
        Me.btn_ok.Location = New System.Drawing.Point(466, 271)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(92, 24)
        Me.btn_ok.TabIndex = 6
        Me.btn_ok.Text = "OK"
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_abbrechen.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_abbrechen.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_abbrechen.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(102, 192, 183), False)
        Me.btn_abbrechen.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_abbrechen.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.btn_abbrechen.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.btn_abbrechen.Image = Nothing
        Me.btn_abbrechen.Location = New System.Drawing.Point(564, 271)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(92, 24)
        Me.btn_abbrechen.TabIndex = 7
        Me.btn_abbrechen.Text = "Abbrechen"
        '
        'gbox_gdt_input
        '
        Me.gbox_gdt_input.Controls.Add(Me.cbx_loeschen)
        Me.gbox_gdt_input.Controls.Add(Me.txt_input)
        Me.gbox_gdt_input.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbox_gdt_input.Location = New System.Drawing.Point(373, 115)
        Me.gbox_gdt_input.Name = "gbox_gdt_input"
        Me.gbox_gdt_input.Size = New System.Drawing.Size(283, 64)
        Me.gbox_gdt_input.TabIndex = 10
        Me.gbox_gdt_input.TabStop = False
        Me.gbox_gdt_input.Text = "GDT Eingabedatei"
        '
        'cbx_loeschen
        '
        Me.cbx_loeschen.Checked = True
        Me.cbx_loeschen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_loeschen.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.cbx_loeschen.Location = New System.Drawing.Point(11, 40)
        Me.cbx_loeschen.Name = "cbx_loeschen"
        Me.cbx_loeschen.Size = New System.Drawing.Size(264, 20)
        Me.cbx_loeschen.TabIndex = 28
        Me.cbx_loeschen.Text = "Eingabedatei löschen?"
        '
        'txt_input
        '
        Me.txt_input.Location = New System.Drawing.Point(8, 16)
        Me.txt_input.Name = "txt_input"
        Me.txt_input.Size = New System.Drawing.Size(264, 20)
        Me.txt_input.TabIndex = 9
        '
        'gbox_gdt_output
        '
        Me.gbox_gdt_output.Controls.Add(Me.txt_output)
        Me.gbox_gdt_output.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbox_gdt_output.Location = New System.Drawing.Point(373, 196)
        Me.gbox_gdt_output.Name = "gbox_gdt_output"
        Me.gbox_gdt_output.Size = New System.Drawing.Size(283, 62)
        Me.gbox_gdt_output.TabIndex = 13
        Me.gbox_gdt_output.TabStop = False
        Me.gbox_gdt_output.Text = "GDT Ausgabedatei"
        '
        'txt_output
        '
        Me.txt_output.Location = New System.Drawing.Point(8, 16)
        Me.txt_output.Name = "txt_output"
        Me.txt_output.Size = New System.Drawing.Size(264, 20)
        Me.txt_output.TabIndex = 8
        '
        'gbox_patient
        '
        Me.gbox_patient.Controls.Add(Me.cbx_mitPat)
        Me.gbox_patient.Controls.Add(Me.cbx_mitGeb)
        Me.gbox_patient.Controls.Add(Me.rb_nachvor)
        Me.gbox_patient.Controls.Add(Me.rb_vornach)
        Me.gbox_patient.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbox_patient.Location = New System.Drawing.Point(194, 115)
        Me.gbox_patient.Name = "gbox_patient"
        Me.gbox_patient.Size = New System.Drawing.Size(167, 143)
        Me.gbox_patient.TabIndex = 24
        Me.gbox_patient.TabStop = False
        Me.gbox_patient.Text = "Patientendaten"
        '
        'cbx_mitPat
        '
        Me.cbx_mitPat.Checked = True
        Me.cbx_mitPat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_mitPat.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.cbx_mitPat.Location = New System.Drawing.Point(16, 112)
        Me.cbx_mitPat.Name = "cbx_mitPat"
        Me.cbx_mitPat.Size = New System.Drawing.Size(112, 20)
        Me.cbx_mitPat.TabIndex = 27
        Me.cbx_mitPat.Text = "mit Pat. Nr."
        '
        'cbx_mitGeb
        '
        Me.cbx_mitGeb.Checked = True
        Me.cbx_mitGeb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_mitGeb.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.cbx_mitGeb.Location = New System.Drawing.Point(16, 84)
        Me.cbx_mitGeb.Name = "cbx_mitGeb"
        Me.cbx_mitGeb.Size = New System.Drawing.Size(120, 26)
        Me.cbx_mitGeb.TabIndex = 26
        Me.cbx_mitGeb.Text = "mit Geb.-datum"
        '
        'rb_nachvor
        '
        Me.rb_nachvor.Checked = True
        Me.rb_nachvor.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_nachvor.Location = New System.Drawing.Point(16, 52)
        Me.rb_nachvor.Name = "rb_nachvor"
        Me.rb_nachvor.Size = New System.Drawing.Size(131, 22)
        Me.rb_nachvor.TabIndex = 25
        Me.rb_nachvor.TabStop = True
        Me.rb_nachvor.Text = "Nachname, Vorname"
        '
        'rb_vornach
        '
        Me.rb_vornach.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_vornach.Location = New System.Drawing.Point(16, 24)
        Me.rb_vornach.Name = "rb_vornach"
        Me.rb_vornach.Size = New System.Drawing.Size(131, 22)
        Me.rb_vornach.TabIndex = 24
        Me.rb_vornach.Text = "Vorname Nachname"
        '
        'gbox_anfrage
        '
        Me.gbox_anfrage.Controls.Add(Me.lbl_answerfile)
        Me.gbox_anfrage.Controls.Add(Me.txt_answerfile)
        Me.gbox_anfrage.Controls.Add(Me.lbl_orderfile)
        Me.gbox_anfrage.Controls.Add(Me.txt_orderfile)
        Me.gbox_anfrage.Controls.Add(Me.lbl_programm)
        Me.gbox_anfrage.Controls.Add(Me.txt_programm)
        Me.gbox_anfrage.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.gbox_anfrage.Location = New System.Drawing.Point(371, 115)
        Me.gbox_anfrage.Name = "gbox_anfrage"
        Me.gbox_anfrage.Size = New System.Drawing.Size(285, 143)
        Me.gbox_anfrage.TabIndex = 25
        Me.gbox_anfrage.TabStop = False
        Me.gbox_anfrage.Text = "ANFRAGE"
        '
        'lbl_answerfile
        '
        Me.lbl_answerfile.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.lbl_answerfile.Location = New System.Drawing.Point(8, 100)
        Me.lbl_answerfile.Name = "lbl_answerfile"
        Me.lbl_answerfile.Size = New System.Drawing.Size(264, 20)
        Me.lbl_answerfile.TabIndex = 14
        Me.lbl_answerfile.Text = "DATENDATEI:"
        Me.lbl_answerfile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_answerfile
        '
        Me.txt_answerfile.Location = New System.Drawing.Point(8, 118)
        Me.txt_answerfile.Name = "txt_answerfile"
        Me.txt_answerfile.Size = New System.Drawing.Size(264, 20)
        Me.txt_answerfile.TabIndex = 13
        '
        'lbl_orderfile
        '
        Me.lbl_orderfile.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.lbl_orderfile.Location = New System.Drawing.Point(8, 58)
        Me.lbl_orderfile.Name = "lbl_orderfile"
        Me.lbl_orderfile.Size = New System.Drawing.Size(264, 20)
        Me.lbl_orderfile.TabIndex = 12
        Me.lbl_orderfile.Text = "BEFEHLSDATEI:"
        Me.lbl_orderfile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_orderfile
        '
        Me.txt_orderfile.Location = New System.Drawing.Point(8, 80)
        Me.txt_orderfile.Name = "txt_orderfile"
        Me.txt_orderfile.Size = New System.Drawing.Size(264, 20)
        Me.txt_orderfile.TabIndex = 11
        '
        'lbl_programm
        '
        Me.lbl_programm.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.lbl_programm.Location = New System.Drawing.Point(8, 16)
        Me.lbl_programm.Name = "lbl_programm"
        Me.lbl_programm.Size = New System.Drawing.Size(264, 20)
        Me.lbl_programm.TabIndex = 10
        Me.lbl_programm.Text = "PROGRAMM:"
        Me.lbl_programm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_programm
        '
        Me.txt_programm.Location = New System.Drawing.Point(8, 37)
        Me.txt_programm.Name = "txt_programm"
        Me.txt_programm.Size = New System.Drawing.Size(264, 20)
        Me.txt_programm.TabIndex = 9
        '
        'rb_anfrage
        '
        Me.rb_anfrage.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_anfrage.Location = New System.Drawing.Point(6, 66)
        Me.rb_anfrage.Name = "rb_anfrage"
        Me.rb_anfrage.Size = New System.Drawing.Size(128, 23)
        Me.rb_anfrage.TabIndex = 27
        Me.rb_anfrage.Text = "Daten per Anfrage"
        '
        'rb_QMed
        '
        Me.rb_QMed.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.rb_QMed.Location = New System.Drawing.Point(6, 24)
        Me.rb_QMed.Name = "rb_QMed"
        Me.rb_QMed.Size = New System.Drawing.Size(128, 15)
        Me.rb_QMed.TabIndex = 28
        Me.rb_QMed.Text = "Daten aus Q-Med"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.Label1.Location = New System.Drawing.Point(373, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(272, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Patientendaten: Anbindung an externe Programme"
        Me.Label1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb_QMed)
        Me.GroupBox1.Controls.Add(Me.rb_gdt)
        Me.GroupBox1.Controls.Add(Me.rb_tm)
        Me.GroupBox1.Controls.Add(Me.rb_anfrage)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(102, 192, 183)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 115)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 143)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Arztinformationssystem"
        '
        'FormPatientendaten
        '
        Me.Appearance.BorderWidth = 3
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(668, 307)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(227, 227, 228), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(227, 227, 228), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(70, 70, 70), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(227, 227, 228), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(227, 227, 228), False)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gbox_patient)
        Me.Controls.Add(Me.gbox_gdt_input)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.gbox_gdt_output)
        Me.Controls.Add(Me.gbox_anfrage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormPatientendaten"
        Me.ShowInTaskbar = False
        Me.Text = "Patientendaten - AIS Anbindung"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_gdt_input.ResumeLayout(False)
        Me.gbox_gdt_input.PerformLayout()
        Me.gbox_gdt_output.ResumeLayout(False)
        Me.gbox_gdt_output.PerformLayout()
        Me.gbox_patient.ResumeLayout(False)
        Me.gbox_anfrage.ResumeLayout(False)
        Me.gbox_anfrage.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents btn_ok As Qios.DevSuite.Components.QButton
    Friend WithEvents btn_abbrechen As Qios.DevSuite.Components.QButton
    Friend WithEvents rb_tm As System.Windows.Forms.RadioButton
    Friend WithEvents rb_gdt As System.Windows.Forms.RadioButton
    Friend WithEvents gbox_gdt_input As System.Windows.Forms.GroupBox
    Friend WithEvents gbox_gdt_output As System.Windows.Forms.GroupBox
    Friend WithEvents txt_input As System.Windows.Forms.TextBox
    Friend WithEvents txt_output As System.Windows.Forms.TextBox
    Friend WithEvents gbox_patient As System.Windows.Forms.GroupBox
    Friend WithEvents rb_nachvor As System.Windows.Forms.RadioButton
    Friend WithEvents rb_vornach As System.Windows.Forms.RadioButton
    Friend WithEvents cbx_mitGeb As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_mitPat As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_loeschen As System.Windows.Forms.CheckBox
    Friend WithEvents gbox_anfrage As System.Windows.Forms.GroupBox
    Friend WithEvents txt_programm As System.Windows.Forms.TextBox
    Friend WithEvents rb_anfrage As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_programm As System.Windows.Forms.Label
    Friend WithEvents lbl_orderfile As System.Windows.Forms.Label
    Friend WithEvents txt_orderfile As System.Windows.Forms.TextBox
    Friend WithEvents lbl_answerfile As System.Windows.Forms.Label
    Friend WithEvents rb_QMed As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_answerfile As System.Windows.Forms.TextBox
End Class
