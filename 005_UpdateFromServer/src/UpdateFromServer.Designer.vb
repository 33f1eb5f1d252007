<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateFromServer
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
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.Col_Files = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Status_Txt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_start = New System.Windows.Forms.Button()
        Me.cbx_StartKalender = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_Info = New System.Windows.Forms.Label()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AllowUserToResizeColumns = False
        Me.DataGridView.AllowUserToResizeRows = False
        Me.DataGridView.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.ColumnHeadersVisible = False
        Me.DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Files, Me.Col_Status_Txt})
        Me.DataGridView.Location = New System.Drawing.Point(122, 0)
        Me.DataGridView.MultiSelect = False
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.ReadOnly = True
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowTemplate.Height = 30
        Me.DataGridView.Size = New System.Drawing.Size(324, 184)
        Me.DataGridView.TabIndex = 1
        '
        'Col_Files
        '
        Me.Col_Files.HeaderText = "Files"
        Me.Col_Files.Name = "Col_Files"
        Me.Col_Files.ReadOnly = True
        Me.Col_Files.Width = 223
        '
        'Col_Status_Txt
        '
        Me.Col_Status_Txt.HeaderText = "Stat_txt"
        Me.Col_Status_Txt.Name = "Col_Status_Txt"
        Me.Col_Status_Txt.ReadOnly = True
        Me.Col_Status_Txt.Width = 95
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(236, 28)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "Schließen"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_start
        '
        Me.btn_start.Location = New System.Drawing.Point(155, 28)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(75, 23)
        Me.btn_start.TabIndex = 3
        Me.btn_start.Text = "Start"
        Me.btn_start.UseVisualStyleBackColor = True
        '
        'cbx_StartKalender
        '
        Me.cbx_StartKalender.AutoSize = True
        Me.cbx_StartKalender.Checked = True
        Me.cbx_StartKalender.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx_StartKalender.Location = New System.Drawing.Point(3, 3)
        Me.cbx_StartKalender.Name = "cbx_StartKalender"
        Me.cbx_StartKalender.Size = New System.Drawing.Size(199, 17)
        Me.cbx_StartKalender.TabIndex = 4
        Me.cbx_StartKalender.Text = "Nach dem Update IxnoVan starten"
        Me.cbx_StartKalender.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Update..."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.cbx_StartKalender)
        Me.Panel1.Controls.Add(Me.btn_start)
        Me.Panel1.Controls.Add(Me.btn_cancel)
        Me.Panel1.Location = New System.Drawing.Point(122, 187)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(324, 63)
        Me.Panel1.TabIndex = 6
        '
        'lbl_Info
        '
        Me.lbl_Info.AutoSize = True
        Me.lbl_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Info.Location = New System.Drawing.Point(12, 51)
        Me.lbl_Info.Name = "lbl_Info"
        Me.lbl_Info.Size = New System.Drawing.Size(0, 16)
        Me.lbl_Info.TabIndex = 7
        '
        'UpdateFromServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(445, 250)
        Me.Controls.Add(Me.lbl_Info)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "UpdateFromServer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_start As System.Windows.Forms.Button
    Friend WithEvents cbx_StartKalender As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_Info As System.Windows.Forms.Label
    Friend WithEvents Col_Files As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status_Txt As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
