<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKombiTerminSettings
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Item1")
        Me.ListView_Ressourcen = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.num_Stunden = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.num_Minuten = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_Start = New System.Windows.Forms.DateTimePicker()
        Me.flow_KombiTermine = New System.Windows.Forms.FlowLayoutPanel()
        Me.lbl_CalcualtedKombiTermin = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        CType(Me.num_Stunden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Minuten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListView_Ressourcen
        '
        Me.ListView_Ressourcen.BackColor = System.Drawing.SystemColors.Control
        Me.ListView_Ressourcen.CheckBoxes = True
        Me.ListView_Ressourcen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView_Ressourcen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        ListViewItem1.StateImageIndex = 0
        Me.ListView_Ressourcen.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.ListView_Ressourcen.Location = New System.Drawing.Point(12, 100)
        Me.ListView_Ressourcen.Name = "ListView_Ressourcen"
        Me.ListView_Ressourcen.Size = New System.Drawing.Size(193, 119)
        Me.ListView_Ressourcen.TabIndex = 0
        Me.ListView_Ressourcen.UseCompatibleStateImageBehavior = False
        Me.ListView_Ressourcen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Ressourcen"
        Me.ColumnHeader1.Width = 177
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(130, 268)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Add"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 74)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(193, 20)
        Me.TextBox1.TabIndex = 3
        '
        'num_Stunden
        '
        Me.num_Stunden.Location = New System.Drawing.Point(138, 12)
        Me.num_Stunden.Name = "num_Stunden"
        Me.num_Stunden.Size = New System.Drawing.Size(67, 20)
        Me.num_Stunden.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(82, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Stunden:"
        '
        'num_Minuten
        '
        Me.num_Minuten.Location = New System.Drawing.Point(138, 35)
        Me.num_Minuten.Name = "num_Minuten"
        Me.num_Minuten.Size = New System.Drawing.Size(67, 20)
        Me.num_Minuten.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(82, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Minuten:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Kombitermin Zusatztext"
        '
        'dt_Start
        '
        Me.dt_Start.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_Start.CustomFormat = "dd'.'MM'.'yyyy HH':'mm"
        Me.dt_Start.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_Start.Location = New System.Drawing.Point(228, 8)
        Me.dt_Start.Name = "dt_Start"
        Me.dt_Start.Size = New System.Drawing.Size(147, 20)
        Me.dt_Start.TabIndex = 7
        '
        'flow_KombiTermine
        '
        Me.flow_KombiTermine.AutoScroll = True
        Me.flow_KombiTermine.Location = New System.Drawing.Point(228, 51)
        Me.flow_KombiTermine.Name = "flow_KombiTermine"
        Me.flow_KombiTermine.Size = New System.Drawing.Size(225, 206)
        Me.flow_KombiTermine.TabIndex = 9
        '
        'lbl_CalcualtedKombiTermin
        '
        Me.lbl_CalcualtedKombiTermin.AutoSize = True
        Me.lbl_CalcualtedKombiTermin.Location = New System.Drawing.Point(225, 35)
        Me.lbl_CalcualtedKombiTermin.Name = "lbl_CalcualtedKombiTermin"
        Me.lbl_CalcualtedKombiTermin.Size = New System.Drawing.Size(167, 13)
        Me.lbl_CalcualtedKombiTermin.TabIndex = 8
        Me.lbl_CalcualtedKombiTermin.Text = "Errechnete Kombinationsstermine:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 226)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Bezeichnung"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(12, 242)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(193, 20)
        Me.TextBox2.TabIndex = 11
        '
        'FormKombiTerminSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 298)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.flow_KombiTermine)
        Me.Controls.Add(Me.lbl_CalcualtedKombiTermin)
        Me.Controls.Add(Me.dt_Start)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.num_Minuten)
        Me.Controls.Add(Me.num_Stunden)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListView_Ressourcen)
        Me.Name = "FormKombiTerminSettings"
        Me.Text = "Kombitermin erstellen"
        CType(Me.num_Stunden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Minuten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView_Ressourcen As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents num_Stunden As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents num_Minuten As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dt_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents flow_KombiTermine As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lbl_CalcualtedKombiTermin As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
