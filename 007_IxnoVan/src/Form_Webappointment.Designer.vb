<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Webappointment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Webappointment))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.cbx_Mo = New System.Windows.Forms.CheckBox
        Me.combo_Mo_von = New System.Windows.Forms.ComboBox
        Me.combo_Mo_bis = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtp_von = New System.Windows.Forms.DateTimePicker
        Me.combo_Di_bis = New System.Windows.Forms.ComboBox
        Me.combo_Di_von = New System.Windows.Forms.ComboBox
        Me.cbx_Di = New System.Windows.Forms.CheckBox
        Me.combo_Mi_bis = New System.Windows.Forms.ComboBox
        Me.combo_Mi_von = New System.Windows.Forms.ComboBox
        Me.cbx_Mi = New System.Windows.Forms.CheckBox
        Me.combo_Do_bis = New System.Windows.Forms.ComboBox
        Me.combo_Do_von = New System.Windows.Forms.ComboBox
        Me.cbx_Do = New System.Windows.Forms.CheckBox
        Me.combo_So_bis = New System.Windows.Forms.ComboBox
        Me.combo_So_von = New System.Windows.Forms.ComboBox
        Me.cbx_So = New System.Windows.Forms.CheckBox
        Me.combo_Sa_bis = New System.Windows.Forms.ComboBox
        Me.combo_Sa_von = New System.Windows.Forms.ComboBox
        Me.cbx_Sa = New System.Windows.Forms.CheckBox
        Me.combo_Fr_bis = New System.Windows.Forms.ComboBox
        Me.combo_Fr_von = New System.Windows.Forms.ComboBox
        Me.cbx_Fr = New System.Windows.Forms.CheckBox
        Me.dtp_bis = New System.Windows.Forms.DateTimePicker
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.combo_Mo_Len = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.combo_Di_Len = New System.Windows.Forms.ComboBox
        Me.combo_Mi_Len = New System.Windows.Forms.ComboBox
        Me.combo_Do_Len = New System.Windows.Forms.ComboBox
        Me.combo_Fr_Len = New System.Windows.Forms.ComboBox
        Me.combo_Sa_Len = New System.Windows.Forms.ComboBox
        Me.combo_So_Len = New System.Windows.Forms.ComboBox
        Me.btn_publish = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.btn_DelDay = New System.Windows.Forms.Button
        Me.txt_Mand = New System.Windows.Forms.TextBox
        Me.txt_Ress = New System.Windows.Forms.TextBox
        Me.ll_GoToWebSite = New System.Windows.Forms.LinkLabel
        Me.txt_Status = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(489, 85)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 103)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(489, 58)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "Ressourcenbeschreibung"
        '
        'cbx_Mo
        '
        Me.cbx_Mo.AutoSize = True
        Me.cbx_Mo.Location = New System.Drawing.Point(90, 194)
        Me.cbx_Mo.Name = "cbx_Mo"
        Me.cbx_Mo.Size = New System.Drawing.Size(41, 17)
        Me.cbx_Mo.TabIndex = 2
        Me.cbx_Mo.Text = "Mo"
        Me.cbx_Mo.UseVisualStyleBackColor = True
        '
        'combo_Mo_von
        '
        Me.combo_Mo_von.FormattingEnabled = True
        Me.combo_Mo_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Mo_von.Location = New System.Drawing.Point(77, 217)
        Me.combo_Mo_von.Name = "combo_Mo_von"
        Me.combo_Mo_von.Size = New System.Drawing.Size(54, 21)
        Me.combo_Mo_von.TabIndex = 3
        Me.combo_Mo_von.Text = "08:00"
        '
        'combo_Mo_bis
        '
        Me.combo_Mo_bis.FormattingEnabled = True
        Me.combo_Mo_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Mo_bis.Location = New System.Drawing.Point(77, 244)
        Me.combo_Mo_bis.Name = "combo_Mo_bis"
        Me.combo_Mo_bis.Size = New System.Drawing.Size(54, 21)
        Me.combo_Mo_bis.TabIndex = 3
        Me.combo_Mo_bis.Text = "08:00"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 195)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Wochentag"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 220)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Von:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 244)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Bis:"
        '
        'dtp_von
        '
        Me.dtp_von.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_von.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_von.Location = New System.Drawing.Point(181, 167)
        Me.dtp_von.Name = "dtp_von"
        Me.dtp_von.Size = New System.Drawing.Size(75, 20)
        Me.dtp_von.TabIndex = 6
        '
        'combo_Di_bis
        '
        Me.combo_Di_bis.FormattingEnabled = True
        Me.combo_Di_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Di_bis.Location = New System.Drawing.Point(139, 245)
        Me.combo_Di_bis.Name = "combo_Di_bis"
        Me.combo_Di_bis.Size = New System.Drawing.Size(54, 21)
        Me.combo_Di_bis.TabIndex = 8
        Me.combo_Di_bis.Text = "08:00"
        '
        'combo_Di_von
        '
        Me.combo_Di_von.FormattingEnabled = True
        Me.combo_Di_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Di_von.Location = New System.Drawing.Point(139, 218)
        Me.combo_Di_von.Name = "combo_Di_von"
        Me.combo_Di_von.Size = New System.Drawing.Size(54, 21)
        Me.combo_Di_von.TabIndex = 9
        Me.combo_Di_von.Text = "08:00"
        '
        'cbx_Di
        '
        Me.cbx_Di.AutoSize = True
        Me.cbx_Di.Location = New System.Drawing.Point(152, 195)
        Me.cbx_Di.Name = "cbx_Di"
        Me.cbx_Di.Size = New System.Drawing.Size(36, 17)
        Me.cbx_Di.TabIndex = 7
        Me.cbx_Di.Text = "Di"
        Me.cbx_Di.UseVisualStyleBackColor = True
        '
        'combo_Mi_bis
        '
        Me.combo_Mi_bis.FormattingEnabled = True
        Me.combo_Mi_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Mi_bis.Location = New System.Drawing.Point(202, 245)
        Me.combo_Mi_bis.Name = "combo_Mi_bis"
        Me.combo_Mi_bis.Size = New System.Drawing.Size(54, 21)
        Me.combo_Mi_bis.TabIndex = 11
        Me.combo_Mi_bis.Text = "08:00"
        '
        'combo_Mi_von
        '
        Me.combo_Mi_von.FormattingEnabled = True
        Me.combo_Mi_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Mi_von.Location = New System.Drawing.Point(202, 218)
        Me.combo_Mi_von.Name = "combo_Mi_von"
        Me.combo_Mi_von.Size = New System.Drawing.Size(54, 21)
        Me.combo_Mi_von.TabIndex = 12
        Me.combo_Mi_von.Text = "08:00"
        '
        'cbx_Mi
        '
        Me.cbx_Mi.AutoSize = True
        Me.cbx_Mi.Location = New System.Drawing.Point(215, 195)
        Me.cbx_Mi.Name = "cbx_Mi"
        Me.cbx_Mi.Size = New System.Drawing.Size(37, 17)
        Me.cbx_Mi.TabIndex = 10
        Me.cbx_Mi.Text = "Mi"
        Me.cbx_Mi.UseVisualStyleBackColor = True
        '
        'combo_Do_bis
        '
        Me.combo_Do_bis.FormattingEnabled = True
        Me.combo_Do_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Do_bis.Location = New System.Drawing.Point(262, 245)
        Me.combo_Do_bis.Name = "combo_Do_bis"
        Me.combo_Do_bis.Size = New System.Drawing.Size(54, 21)
        Me.combo_Do_bis.TabIndex = 14
        Me.combo_Do_bis.Text = "08:00"
        '
        'combo_Do_von
        '
        Me.combo_Do_von.FormattingEnabled = True
        Me.combo_Do_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Do_von.Location = New System.Drawing.Point(262, 218)
        Me.combo_Do_von.Name = "combo_Do_von"
        Me.combo_Do_von.Size = New System.Drawing.Size(54, 21)
        Me.combo_Do_von.TabIndex = 15
        Me.combo_Do_von.Text = "08:00"
        '
        'cbx_Do
        '
        Me.cbx_Do.AutoSize = True
        Me.cbx_Do.Location = New System.Drawing.Point(275, 195)
        Me.cbx_Do.Name = "cbx_Do"
        Me.cbx_Do.Size = New System.Drawing.Size(40, 17)
        Me.cbx_Do.TabIndex = 13
        Me.cbx_Do.Text = "Do"
        Me.cbx_Do.UseVisualStyleBackColor = True
        '
        'combo_So_bis
        '
        Me.combo_So_bis.FormattingEnabled = True
        Me.combo_So_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_So_bis.Location = New System.Drawing.Point(447, 245)
        Me.combo_So_bis.Name = "combo_So_bis"
        Me.combo_So_bis.Size = New System.Drawing.Size(54, 21)
        Me.combo_So_bis.TabIndex = 23
        Me.combo_So_bis.Text = "08:00"
        '
        'combo_So_von
        '
        Me.combo_So_von.FormattingEnabled = True
        Me.combo_So_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_So_von.Location = New System.Drawing.Point(447, 218)
        Me.combo_So_von.Name = "combo_So_von"
        Me.combo_So_von.Size = New System.Drawing.Size(54, 21)
        Me.combo_So_von.TabIndex = 24
        Me.combo_So_von.Text = "08:00"
        '
        'cbx_So
        '
        Me.cbx_So.AutoSize = True
        Me.cbx_So.Location = New System.Drawing.Point(460, 195)
        Me.cbx_So.Name = "cbx_So"
        Me.cbx_So.Size = New System.Drawing.Size(39, 17)
        Me.cbx_So.TabIndex = 22
        Me.cbx_So.Text = "So"
        Me.cbx_So.UseVisualStyleBackColor = True
        '
        'combo_Sa_bis
        '
        Me.combo_Sa_bis.FormattingEnabled = True
        Me.combo_Sa_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Sa_bis.Location = New System.Drawing.Point(387, 245)
        Me.combo_Sa_bis.Name = "combo_Sa_bis"
        Me.combo_Sa_bis.Size = New System.Drawing.Size(54, 21)
        Me.combo_Sa_bis.TabIndex = 20
        Me.combo_Sa_bis.Text = "08:00"
        '
        'combo_Sa_von
        '
        Me.combo_Sa_von.FormattingEnabled = True
        Me.combo_Sa_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Sa_von.Location = New System.Drawing.Point(387, 218)
        Me.combo_Sa_von.Name = "combo_Sa_von"
        Me.combo_Sa_von.Size = New System.Drawing.Size(54, 21)
        Me.combo_Sa_von.TabIndex = 21
        Me.combo_Sa_von.Text = "08:00"
        '
        'cbx_Sa
        '
        Me.cbx_Sa.AutoSize = True
        Me.cbx_Sa.Location = New System.Drawing.Point(400, 195)
        Me.cbx_Sa.Name = "cbx_Sa"
        Me.cbx_Sa.Size = New System.Drawing.Size(39, 17)
        Me.cbx_Sa.TabIndex = 19
        Me.cbx_Sa.Text = "Sa"
        Me.cbx_Sa.UseVisualStyleBackColor = True
        '
        'combo_Fr_bis
        '
        Me.combo_Fr_bis.FormattingEnabled = True
        Me.combo_Fr_bis.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Fr_bis.Location = New System.Drawing.Point(324, 245)
        Me.combo_Fr_bis.Name = "combo_Fr_bis"
        Me.combo_Fr_bis.Size = New System.Drawing.Size(54, 21)
        Me.combo_Fr_bis.TabIndex = 17
        Me.combo_Fr_bis.Text = "08:00"
        '
        'combo_Fr_von
        '
        Me.combo_Fr_von.FormattingEnabled = True
        Me.combo_Fr_von.Items.AddRange(New Object() {"08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00"})
        Me.combo_Fr_von.Location = New System.Drawing.Point(324, 218)
        Me.combo_Fr_von.Name = "combo_Fr_von"
        Me.combo_Fr_von.Size = New System.Drawing.Size(54, 21)
        Me.combo_Fr_von.TabIndex = 18
        Me.combo_Fr_von.Text = "08:00"
        '
        'cbx_Fr
        '
        Me.cbx_Fr.AutoSize = True
        Me.cbx_Fr.Location = New System.Drawing.Point(337, 195)
        Me.cbx_Fr.Name = "cbx_Fr"
        Me.cbx_Fr.Size = New System.Drawing.Size(35, 17)
        Me.cbx_Fr.TabIndex = 16
        Me.cbx_Fr.Text = "Fr"
        Me.cbx_Fr.UseVisualStyleBackColor = True
        '
        'dtp_bis
        '
        Me.dtp_bis.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_bis.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_bis.Location = New System.Drawing.Point(262, 167)
        Me.dtp_bis.Name = "dtp_bis"
        Me.dtp_bis.Size = New System.Drawing.Size(75, 20)
        Me.dtp_bis.TabIndex = 6
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Vorsorgetermin", "Impfung", "Sono"})
        Me.ComboBox1.Location = New System.Drawing.Point(77, 298)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 25
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 301)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Terminarten"
        '
        'combo_Mo_Len
        '
        Me.combo_Mo_Len.FormattingEnabled = True
        Me.combo_Mo_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Mo_Len.Location = New System.Drawing.Point(77, 271)
        Me.combo_Mo_Len.Name = "combo_Mo_Len"
        Me.combo_Mo_Len.Size = New System.Drawing.Size(54, 21)
        Me.combo_Mo_Len.TabIndex = 3
        Me.combo_Mo_Len.Text = "15"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 274)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Länge:"
        '
        'combo_Di_Len
        '
        Me.combo_Di_Len.FormattingEnabled = True
        Me.combo_Di_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Di_Len.Location = New System.Drawing.Point(139, 271)
        Me.combo_Di_Len.Name = "combo_Di_Len"
        Me.combo_Di_Len.Size = New System.Drawing.Size(54, 21)
        Me.combo_Di_Len.TabIndex = 3
        Me.combo_Di_Len.Text = "15"
        '
        'combo_Mi_Len
        '
        Me.combo_Mi_Len.FormattingEnabled = True
        Me.combo_Mi_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Mi_Len.Location = New System.Drawing.Point(202, 271)
        Me.combo_Mi_Len.Name = "combo_Mi_Len"
        Me.combo_Mi_Len.Size = New System.Drawing.Size(54, 21)
        Me.combo_Mi_Len.TabIndex = 3
        Me.combo_Mi_Len.Text = "15"
        '
        'combo_Do_Len
        '
        Me.combo_Do_Len.FormattingEnabled = True
        Me.combo_Do_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Do_Len.Location = New System.Drawing.Point(262, 271)
        Me.combo_Do_Len.Name = "combo_Do_Len"
        Me.combo_Do_Len.Size = New System.Drawing.Size(54, 21)
        Me.combo_Do_Len.TabIndex = 3
        Me.combo_Do_Len.Text = "15"
        '
        'combo_Fr_Len
        '
        Me.combo_Fr_Len.FormattingEnabled = True
        Me.combo_Fr_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Fr_Len.Location = New System.Drawing.Point(324, 271)
        Me.combo_Fr_Len.Name = "combo_Fr_Len"
        Me.combo_Fr_Len.Size = New System.Drawing.Size(54, 21)
        Me.combo_Fr_Len.TabIndex = 3
        Me.combo_Fr_Len.Text = "15"
        '
        'combo_Sa_Len
        '
        Me.combo_Sa_Len.FormattingEnabled = True
        Me.combo_Sa_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_Sa_Len.Location = New System.Drawing.Point(387, 271)
        Me.combo_Sa_Len.Name = "combo_Sa_Len"
        Me.combo_Sa_Len.Size = New System.Drawing.Size(54, 21)
        Me.combo_Sa_Len.TabIndex = 3
        Me.combo_Sa_Len.Text = "15"
        '
        'combo_So_Len
        '
        Me.combo_So_Len.FormattingEnabled = True
        Me.combo_So_Len.Items.AddRange(New Object() {"5", "10", "15", "20", "30", "45", "60"})
        Me.combo_So_Len.Location = New System.Drawing.Point(447, 271)
        Me.combo_So_Len.Name = "combo_So_Len"
        Me.combo_So_Len.Size = New System.Drawing.Size(54, 21)
        Me.combo_So_Len.TabIndex = 3
        Me.combo_So_Len.Text = "15"
        '
        'btn_publish
        '
        Me.btn_publish.Location = New System.Drawing.Point(402, 298)
        Me.btn_publish.Name = "btn_publish"
        Me.btn_publish.Size = New System.Drawing.Size(99, 23)
        Me.btn_publish.TabIndex = 26
        Me.btn_publish.Text = "Veröffentlichen"
        Me.btn_publish.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(10, 361)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(489, 58)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "Downloads"
        '
        'btn_DelDay
        '
        Me.btn_DelDay.Location = New System.Drawing.Point(402, 164)
        Me.btn_DelDay.Name = "btn_DelDay"
        Me.btn_DelDay.Size = New System.Drawing.Size(99, 23)
        Me.btn_DelDay.TabIndex = 27
        Me.btn_DelDay.Text = "Tag löschen"
        Me.btn_DelDay.UseVisualStyleBackColor = True
        '
        'txt_Mand
        '
        Me.txt_Mand.Location = New System.Drawing.Point(13, 164)
        Me.txt_Mand.Name = "txt_Mand"
        Me.txt_Mand.Size = New System.Drawing.Size(51, 20)
        Me.txt_Mand.TabIndex = 28
        Me.txt_Mand.Text = "0"
        '
        'txt_Ress
        '
        Me.txt_Ress.Location = New System.Drawing.Point(70, 164)
        Me.txt_Ress.Name = "txt_Ress"
        Me.txt_Ress.Size = New System.Drawing.Size(51, 20)
        Me.txt_Ress.TabIndex = 28
        '
        'll_GoToWebSite
        '
        Me.ll_GoToWebSite.AutoSize = True
        Me.ll_GoToWebSite.Location = New System.Drawing.Point(10, 334)
        Me.ll_GoToWebSite.Name = "ll_GoToWebSite"
        Me.ll_GoToWebSite.Size = New System.Drawing.Size(79, 13)
        Me.ll_GoToWebSite.TabIndex = 29
        Me.ll_GoToWebSite.TabStop = True
        Me.ll_GoToWebSite.Text = "Go To Website"
        '
        'txt_Status
        '
        Me.txt_Status.Location = New System.Drawing.Point(402, 327)
        Me.txt_Status.Name = "txt_Status"
        Me.txt_Status.Size = New System.Drawing.Size(100, 20)
        Me.txt_Status.TabIndex = 30
        Me.txt_Status.Text = "Status"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(253, 298)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form_Webappointment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 431)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txt_Status)
        Me.Controls.Add(Me.ll_GoToWebSite)
        Me.Controls.Add(Me.txt_Ress)
        Me.Controls.Add(Me.txt_Mand)
        Me.Controls.Add(Me.btn_DelDay)
        Me.Controls.Add(Me.btn_publish)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.combo_So_bis)
        Me.Controls.Add(Me.combo_So_von)
        Me.Controls.Add(Me.cbx_So)
        Me.Controls.Add(Me.combo_Sa_bis)
        Me.Controls.Add(Me.combo_Sa_von)
        Me.Controls.Add(Me.cbx_Sa)
        Me.Controls.Add(Me.combo_Fr_bis)
        Me.Controls.Add(Me.combo_Fr_von)
        Me.Controls.Add(Me.cbx_Fr)
        Me.Controls.Add(Me.combo_Do_bis)
        Me.Controls.Add(Me.combo_Do_von)
        Me.Controls.Add(Me.cbx_Do)
        Me.Controls.Add(Me.combo_Mi_bis)
        Me.Controls.Add(Me.combo_Mi_von)
        Me.Controls.Add(Me.cbx_Mi)
        Me.Controls.Add(Me.combo_Di_bis)
        Me.Controls.Add(Me.combo_Di_von)
        Me.Controls.Add(Me.cbx_Di)
        Me.Controls.Add(Me.dtp_bis)
        Me.Controls.Add(Me.dtp_von)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.combo_So_Len)
        Me.Controls.Add(Me.combo_Sa_Len)
        Me.Controls.Add(Me.combo_Fr_Len)
        Me.Controls.Add(Me.combo_Mi_Len)
        Me.Controls.Add(Me.combo_Do_Len)
        Me.Controls.Add(Me.combo_Di_Len)
        Me.Controls.Add(Me.combo_Mo_Len)
        Me.Controls.Add(Me.combo_Mo_bis)
        Me.Controls.Add(Me.combo_Mo_von)
        Me.Controls.Add(Me.cbx_Mo)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Form_Webappointment"
        Me.Text = "Form_Webappointment"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cbx_Mo As System.Windows.Forms.CheckBox
    Friend WithEvents combo_Mo_von As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Mo_bis As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtp_von As System.Windows.Forms.DateTimePicker
    Friend WithEvents combo_Di_bis As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Di_von As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_Di As System.Windows.Forms.CheckBox
    Friend WithEvents combo_Mi_bis As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Mi_von As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_Mi As System.Windows.Forms.CheckBox
    Friend WithEvents combo_Do_bis As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Do_von As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_Do As System.Windows.Forms.CheckBox
    Friend WithEvents combo_So_bis As System.Windows.Forms.ComboBox
    Friend WithEvents combo_So_von As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_So As System.Windows.Forms.CheckBox
    Friend WithEvents combo_Sa_bis As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Sa_von As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_Sa As System.Windows.Forms.CheckBox
    Friend WithEvents combo_Fr_bis As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Fr_von As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_Fr As System.Windows.Forms.CheckBox
    Friend WithEvents dtp_bis As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents combo_Mo_Len As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents combo_Di_Len As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Mi_Len As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Do_Len As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Fr_Len As System.Windows.Forms.ComboBox
    Friend WithEvents combo_Sa_Len As System.Windows.Forms.ComboBox
    Friend WithEvents combo_So_Len As System.Windows.Forms.ComboBox
    Friend WithEvents btn_publish As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents btn_DelDay As System.Windows.Forms.Button
    Friend WithEvents txt_Mand As System.Windows.Forms.TextBox
    Friend WithEvents txt_Ress As System.Windows.Forms.TextBox
    Friend WithEvents ll_GoToWebSite As System.Windows.Forms.LinkLabel
    Friend WithEvents txt_Status As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
