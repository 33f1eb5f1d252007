<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Drucken
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Item1")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Drucken))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.grpbx_Seitenausrichtung = New System.Windows.Forms.GroupBox
        Me.cbx_Farbe = New System.Windows.Forms.CheckBox
        Me.rb_quer = New System.Windows.Forms.RadioButton
        Me.rb_hoch = New System.Windows.Forms.RadioButton
        Me.grpbx_Seitenaufteilung = New System.Windows.Forms.GroupBox
        Me.p_0303 = New System.Windows.Forms.Panel
        Me.p_0302 = New System.Windows.Forms.Panel
        Me.p_0301 = New System.Windows.Forms.Panel
        Me.p_0203 = New System.Windows.Forms.Panel
        Me.p_0103 = New System.Windows.Forms.Panel
        Me.p_0202 = New System.Windows.Forms.Panel
        Me.p_0201 = New System.Windows.Forms.Panel
        Me.p_0102 = New System.Windows.Forms.Panel
        Me.p_0101 = New System.Windows.Forms.Panel
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.ListView_Ressourcen = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.grpbx_Ressourcen = New System.Windows.Forms.GroupBox
        Me.grpbx_tage = New System.Windows.Forms.GroupBox
        Me.rb_31 = New System.Windows.Forms.RadioButton
        Me.rb_14 = New System.Windows.Forms.RadioButton
        Me.rb_7 = New System.Windows.Forms.RadioButton
        Me.rb_1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button3 = New Qios.DevSuite.Components.QButton
        Me.Button2 = New Qios.DevSuite.Components.QButton
        Me.Button1 = New Qios.DevSuite.Components.QButton
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.grpbx_Datum = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbx_Seitenausrichtung.SuspendLayout()
        Me.grpbx_Seitenaufteilung.SuspendLayout()
        Me.grpbx_Ressourcen.SuspendLayout()
        Me.grpbx_tage.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbx_Datum.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(591, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "Form_Drucken"
        '
        'grpbx_Seitenausrichtung
        '
        Me.grpbx_Seitenausrichtung.Controls.Add(Me.cbx_Farbe)
        Me.grpbx_Seitenausrichtung.Controls.Add(Me.rb_quer)
        Me.grpbx_Seitenausrichtung.Controls.Add(Me.rb_hoch)
        Me.grpbx_Seitenausrichtung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grpbx_Seitenausrichtung.Location = New System.Drawing.Point(475, 120)
        Me.grpbx_Seitenausrichtung.Name = "grpbx_Seitenausrichtung"
        Me.grpbx_Seitenausrichtung.Size = New System.Drawing.Size(101, 115)
        Me.grpbx_Seitenausrichtung.TabIndex = 0
        Me.grpbx_Seitenausrichtung.TabStop = False
        Me.grpbx_Seitenausrichtung.Text = "Ausrichtung"
        '
        'cbx_Farbe
        '
        Me.cbx_Farbe.AutoSize = True
        Me.cbx_Farbe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.cbx_Farbe.Location = New System.Drawing.Point(7, 89)
        Me.cbx_Farbe.Name = "cbx_Farbe"
        Me.cbx_Farbe.Size = New System.Drawing.Size(74, 17)
        Me.cbx_Farbe.TabIndex = 1
        Me.cbx_Farbe.Text = "Farbdruck"
        Me.cbx_Farbe.UseVisualStyleBackColor = True
        '
        'rb_quer
        '
        Me.rb_quer.AutoSize = True
        Me.rb_quer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_quer.Location = New System.Drawing.Point(7, 43)
        Me.rb_quer.Name = "rb_quer"
        Me.rb_quer.Size = New System.Drawing.Size(77, 17)
        Me.rb_quer.TabIndex = 0
        Me.rb_quer.Text = "Querformat"
        Me.rb_quer.UseVisualStyleBackColor = True
        '
        'rb_hoch
        '
        Me.rb_hoch.AutoSize = True
        Me.rb_hoch.Checked = True
        Me.rb_hoch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_hoch.Location = New System.Drawing.Point(7, 20)
        Me.rb_hoch.Name = "rb_hoch"
        Me.rb_hoch.Size = New System.Drawing.Size(80, 17)
        Me.rb_hoch.TabIndex = 0
        Me.rb_hoch.TabStop = True
        Me.rb_hoch.Text = "Hochformat"
        Me.rb_hoch.UseVisualStyleBackColor = True
        '
        'grpbx_Seitenaufteilung
        '
        Me.grpbx_Seitenaufteilung.Controls.Add(Me.p_0303)
        Me.grpbx_Seitenaufteilung.Controls.Add(Me.p_0302)
        Me.grpbx_Seitenaufteilung.Controls.Add(Me.p_0301)
        Me.grpbx_Seitenaufteilung.Controls.Add(Me.p_0203)
        Me.grpbx_Seitenaufteilung.Controls.Add(Me.p_0103)
        Me.grpbx_Seitenaufteilung.Controls.Add(Me.p_0202)
        Me.grpbx_Seitenaufteilung.Controls.Add(Me.p_0201)
        Me.grpbx_Seitenaufteilung.Controls.Add(Me.p_0102)
        Me.grpbx_Seitenaufteilung.Controls.Add(Me.p_0101)
        Me.grpbx_Seitenaufteilung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grpbx_Seitenaufteilung.Location = New System.Drawing.Point(368, 120)
        Me.grpbx_Seitenaufteilung.Name = "grpbx_Seitenaufteilung"
        Me.grpbx_Seitenaufteilung.Size = New System.Drawing.Size(101, 115)
        Me.grpbx_Seitenaufteilung.TabIndex = 1
        Me.grpbx_Seitenaufteilung.TabStop = False
        Me.grpbx_Seitenaufteilung.Text = "Seitenaufteilung"
        '
        'p_0303
        '
        Me.p_0303.BackColor = System.Drawing.Color.LightGray
        Me.p_0303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_0303.Location = New System.Drawing.Point(62, 76)
        Me.p_0303.Name = "p_0303"
        Me.p_0303.Size = New System.Drawing.Size(22, 22)
        Me.p_0303.TabIndex = 1
        '
        'p_0302
        '
        Me.p_0302.BackColor = System.Drawing.Color.LightGray
        Me.p_0302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_0302.Location = New System.Drawing.Point(34, 76)
        Me.p_0302.Name = "p_0302"
        Me.p_0302.Size = New System.Drawing.Size(22, 22)
        Me.p_0302.TabIndex = 1
        '
        'p_0301
        '
        Me.p_0301.BackColor = System.Drawing.Color.LightGray
        Me.p_0301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_0301.Location = New System.Drawing.Point(6, 76)
        Me.p_0301.Name = "p_0301"
        Me.p_0301.Size = New System.Drawing.Size(22, 22)
        Me.p_0301.TabIndex = 1
        '
        'p_0203
        '
        Me.p_0203.BackColor = System.Drawing.Color.LightGray
        Me.p_0203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_0203.Location = New System.Drawing.Point(62, 48)
        Me.p_0203.Name = "p_0203"
        Me.p_0203.Size = New System.Drawing.Size(22, 22)
        Me.p_0203.TabIndex = 1
        '
        'p_0103
        '
        Me.p_0103.BackColor = System.Drawing.Color.LightGray
        Me.p_0103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_0103.Location = New System.Drawing.Point(62, 20)
        Me.p_0103.Name = "p_0103"
        Me.p_0103.Size = New System.Drawing.Size(22, 22)
        Me.p_0103.TabIndex = 1
        '
        'p_0202
        '
        Me.p_0202.BackColor = System.Drawing.Color.LightGray
        Me.p_0202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_0202.Location = New System.Drawing.Point(34, 48)
        Me.p_0202.Name = "p_0202"
        Me.p_0202.Size = New System.Drawing.Size(22, 22)
        Me.p_0202.TabIndex = 3
        '
        'p_0201
        '
        Me.p_0201.BackColor = System.Drawing.Color.LightGray
        Me.p_0201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_0201.Location = New System.Drawing.Point(6, 48)
        Me.p_0201.Name = "p_0201"
        Me.p_0201.Size = New System.Drawing.Size(22, 22)
        Me.p_0201.TabIndex = 2
        '
        'p_0102
        '
        Me.p_0102.BackColor = System.Drawing.Color.LightGray
        Me.p_0102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_0102.Location = New System.Drawing.Point(34, 20)
        Me.p_0102.Name = "p_0102"
        Me.p_0102.Size = New System.Drawing.Size(22, 22)
        Me.p_0102.TabIndex = 1
        '
        'p_0101
        '
        Me.p_0101.BackColor = System.Drawing.Color.Yellow
        Me.p_0101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_0101.Location = New System.Drawing.Point(6, 20)
        Me.p_0101.Name = "p_0101"
        Me.p_0101.Size = New System.Drawing.Size(22, 22)
        Me.p_0101.TabIndex = 0
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(77, 10)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(82, 20)
        Me.DateTimePicker1.TabIndex = 2
        '
        'ListView_Ressourcen
        '
        Me.ListView_Ressourcen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView_Ressourcen.BackColor = System.Drawing.SystemColors.Control
        Me.ListView_Ressourcen.CheckBoxes = True
        Me.ListView_Ressourcen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView_Ressourcen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.StateImageIndex = 0
        Me.ListView_Ressourcen.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.ListView_Ressourcen.Location = New System.Drawing.Point(6, 19)
        Me.ListView_Ressourcen.Name = "ListView_Ressourcen"
        Me.ListView_Ressourcen.Size = New System.Drawing.Size(196, 133)
        Me.ListView_Ressourcen.TabIndex = 4
        Me.ListView_Ressourcen.UseCompatibleStateImageBehavior = False
        Me.ListView_Ressourcen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Ressourcen"
        Me.ColumnHeader1.Width = 169
        '
        'grpbx_Ressourcen
        '
        Me.grpbx_Ressourcen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpbx_Ressourcen.Controls.Add(Me.ListView_Ressourcen)
        Me.grpbx_Ressourcen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grpbx_Ressourcen.Location = New System.Drawing.Point(12, 120)
        Me.grpbx_Ressourcen.Name = "grpbx_Ressourcen"
        Me.grpbx_Ressourcen.Size = New System.Drawing.Size(208, 158)
        Me.grpbx_Ressourcen.TabIndex = 5
        Me.grpbx_Ressourcen.TabStop = False
        Me.grpbx_Ressourcen.Text = "Ressourcen"
        '
        'grpbx_tage
        '
        Me.grpbx_tage.Controls.Add(Me.rb_31)
        Me.grpbx_tage.Controls.Add(Me.rb_14)
        Me.grpbx_tage.Controls.Add(Me.rb_7)
        Me.grpbx_tage.Controls.Add(Me.rb_1)
        Me.grpbx_tage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grpbx_tage.Location = New System.Drawing.Point(226, 120)
        Me.grpbx_tage.Name = "grpbx_tage"
        Me.grpbx_tage.Size = New System.Drawing.Size(136, 115)
        Me.grpbx_tage.TabIndex = 6
        Me.grpbx_tage.TabStop = False
        Me.grpbx_tage.Text = "Tage je Ansicht"
        '
        'rb_31
        '
        Me.rb_31.AutoSize = True
        Me.rb_31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_31.Location = New System.Drawing.Point(7, 89)
        Me.rb_31.Name = "rb_31"
        Me.rb_31.Size = New System.Drawing.Size(55, 17)
        Me.rb_31.TabIndex = 1
        Me.rb_31.Text = "Monat"
        Me.rb_31.UseVisualStyleBackColor = True
        '
        'rb_14
        '
        Me.rb_14.AutoSize = True
        Me.rb_14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_14.Location = New System.Drawing.Point(7, 66)
        Me.rb_14.Name = "rb_14"
        Me.rb_14.Size = New System.Drawing.Size(65, 17)
        Me.rb_14.TabIndex = 1
        Me.rb_14.Text = "14 Tage"
        Me.rb_14.UseVisualStyleBackColor = True
        '
        'rb_7
        '
        Me.rb_7.AutoSize = True
        Me.rb_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_7.Location = New System.Drawing.Point(7, 43)
        Me.rb_7.Name = "rb_7"
        Me.rb_7.Size = New System.Drawing.Size(60, 17)
        Me.rb_7.TabIndex = 1
        Me.rb_7.Text = "Woche"
        Me.rb_7.UseVisualStyleBackColor = True
        '
        'rb_1
        '
        Me.rb_1.AutoSize = True
        Me.rb_1.Checked = True
        Me.rb_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.rb_1.Location = New System.Drawing.Point(7, 20)
        Me.rb_1.Name = "rb_1"
        Me.rb_1.Size = New System.Drawing.Size(44, 17)
        Me.rb_1.TabIndex = 0
        Me.rb_1.TabStop = True
        Me.rb_1.Text = "Tag"
        Me.rb_1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Ausdruck ab:"
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Button3.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Button3.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Button3.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.Button3.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.Button3.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Button3.Image = Nothing
        Me.Button3.Location = New System.Drawing.Point(270, 293)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(98, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Drucken"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Button2.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Button2.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Button2.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.Button2.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.Button2.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Button2.Image = Nothing
        Me.Button2.Location = New System.Drawing.Point(374, 293)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Vorschau"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.ColorScheme.ButtonBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Button1.ColorScheme.ButtonBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Button1.ColorScheme.ButtonBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer)), False)
        Me.Button1.ColorScheme.ButtonDisabledBackground1.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.Button1.ColorScheme.ButtonDisabledBorder.SetColor("VistaBlack", System.Drawing.Color.Gainsboro, False)
        Me.Button1.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.White, False)
        Me.Button1.Image = Nothing
        Me.Button1.Location = New System.Drawing.Point(478, 293)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Schließen"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(195, 10)
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(36, 20)
        Me.NumericUpDown1.TabIndex = 9
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'grpbx_Datum
        '
        Me.grpbx_Datum.Controls.Add(Me.Label2)
        Me.grpbx_Datum.Controls.Add(Me.NumericUpDown1)
        Me.grpbx_Datum.Controls.Add(Me.DateTimePicker1)
        Me.grpbx_Datum.Controls.Add(Me.Label1)
        Me.grpbx_Datum.Location = New System.Drawing.Point(227, 242)
        Me.grpbx_Datum.Name = "grpbx_Datum"
        Me.grpbx_Datum.Size = New System.Drawing.Size(351, 36)
        Me.grpbx_Datum.TabIndex = 10
        Me.grpbx_Datum.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(237, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Ansichten"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Form_Drucken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 328)
        Me.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.ColorScheme.RibbonFormInactiveBackground2.SetColor("VistaBlack", System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(228, Byte), Integer)), False)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.grpbx_Datum)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.grpbx_tage)
        Me.Controls.Add(Me.grpbx_Ressourcen)
        Me.Controls.Add(Me.grpbx_Seitenaufteilung)
        Me.Controls.Add(Me.grpbx_Seitenausrichtung)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Drucken"
        Me.ShowInTaskbar = False
        Me.Text = "Form_Drucken"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbx_Seitenausrichtung.ResumeLayout(False)
        Me.grpbx_Seitenausrichtung.PerformLayout()
        Me.grpbx_Seitenaufteilung.ResumeLayout(False)
        Me.grpbx_Ressourcen.ResumeLayout(False)
        Me.grpbx_tage.ResumeLayout(False)
        Me.grpbx_tage.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbx_Datum.ResumeLayout(False)
        Me.grpbx_Datum.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents grpbx_Seitenausrichtung As System.Windows.Forms.GroupBox
    Friend WithEvents rb_quer As System.Windows.Forms.RadioButton
    Friend WithEvents rb_hoch As System.Windows.Forms.RadioButton
    Friend WithEvents grpbx_Seitenaufteilung As System.Windows.Forms.GroupBox
    Friend WithEvents p_0303 As System.Windows.Forms.Panel
    Friend WithEvents p_0302 As System.Windows.Forms.Panel
    Friend WithEvents p_0301 As System.Windows.Forms.Panel
    Friend WithEvents p_0203 As System.Windows.Forms.Panel
    Friend WithEvents p_0103 As System.Windows.Forms.Panel
    Friend WithEvents p_0202 As System.Windows.Forms.Panel
    Friend WithEvents p_0201 As System.Windows.Forms.Panel
    Friend WithEvents p_0102 As System.Windows.Forms.Panel
    Friend WithEvents p_0101 As System.Windows.Forms.Panel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ListView_Ressourcen As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpbx_Ressourcen As System.Windows.Forms.GroupBox
    Friend WithEvents grpbx_tage As System.Windows.Forms.GroupBox
    Friend WithEvents rb_1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_31 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_14 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As Qios.DevSuite.Components.QButton
    Friend WithEvents Button2 As Qios.DevSuite.Components.QButton
    Friend WithEvents Button1 As Qios.DevSuite.Components.QButton
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpbx_Datum As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents cbx_Farbe As System.Windows.Forms.CheckBox
End Class
