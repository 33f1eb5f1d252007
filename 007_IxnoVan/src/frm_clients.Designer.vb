<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_clients
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_del = New System.Windows.Forms.Button()
        Me.lbl_clientsOhne = New System.Windows.Forms.Label()
        Me.lbl_clientsMit = New System.Windows.Forms.Label()
        Me.lbl_max = New System.Windows.Forms.Label()
        Me.lbl_cur = New System.Windows.Forms.Label()
        Me.label_max_clients = New System.Windows.Forms.Label()
        Me.label_cur_clients = New System.Windows.Forms.Label()
        Me.list_req_clients = New System.Windows.Forms.ListView()
        Me.header_name = New System.Windows.Forms.ColumnHeader()
        Me.header_id = New System.Windows.Forms.ColumnHeader()
        Me.list_cur_clients = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.panel_req_clients = New System.Windows.Forms.Panel()
        Me.panel_cur_clients = New System.Windows.Forms.Panel()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.panel_buttons = New System.Windows.Forms.Panel()
        Me.reqClientsWatcher = New System.IO.FileSystemWatcher()
        Me.panel_req_clients.SuspendLayout()
        Me.panel_cur_clients.SuspendLayout()
        Me.panel_buttons.SuspendLayout()
        CType(Me.reqClientsWatcher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_add
        '
        Me.btn_add.Enabled = False
        Me.btn_add.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_add.Location = New System.Drawing.Point(8, 72)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(104, 24)
        Me.btn_add.TabIndex = 2
        Me.btn_add.Text = "Hinzufügen   >>"
        '
        'btn_del
        '
        Me.btn_del.BackColor = System.Drawing.SystemColors.Control
        Me.btn_del.Enabled = False
        Me.btn_del.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_del.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn_del.Location = New System.Drawing.Point(8, 104)
        Me.btn_del.Name = "btn_del"
        Me.btn_del.Size = New System.Drawing.Size(104, 24)
        Me.btn_del.TabIndex = 3
        Me.btn_del.Text = "<<   Entfernen"
        '
        'lbl_clientsOhne
        '
        Me.lbl_clientsOhne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_clientsOhne.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_clientsOhne.Location = New System.Drawing.Point(8, 8)
        Me.lbl_clientsOhne.Name = "lbl_clientsOhne"
        Me.lbl_clientsOhne.Size = New System.Drawing.Size(168, 16)
        Me.lbl_clientsOhne.TabIndex = 4
        Me.lbl_clientsOhne.Text = "Clients mit Anforderung:"
        '
        'lbl_clientsMit
        '
        Me.lbl_clientsMit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_clientsMit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_clientsMit.Location = New System.Drawing.Point(8, 8)
        Me.lbl_clientsMit.Name = "lbl_clientsMit"
        Me.lbl_clientsMit.Size = New System.Drawing.Size(160, 16)
        Me.lbl_clientsMit.TabIndex = 5
        Me.lbl_clientsMit.Text = "Clients mit Zugriffs-Erlaubnis:"
        '
        'lbl_max
        '
        Me.lbl_max.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_max.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_max.Location = New System.Drawing.Point(8, 173)
        Me.lbl_max.Name = "lbl_max"
        Me.lbl_max.Size = New System.Drawing.Size(168, 16)
        Me.lbl_max.TabIndex = 6
        Me.lbl_max.Text = "Max. Anzahl Clients:"
        '
        'lbl_cur
        '
        Me.lbl_cur.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_cur.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_cur.Location = New System.Drawing.Point(8, 221)
        Me.lbl_cur.Name = "lbl_cur"
        Me.lbl_cur.Size = New System.Drawing.Size(168, 16)
        Me.lbl_cur.TabIndex = 7
        Me.lbl_cur.Text = "Aktuelle Anzahl Clients:"
        '
        'label_max_clients
        '
        Me.label_max_clients.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label_max_clients.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.label_max_clients.Location = New System.Drawing.Point(8, 189)
        Me.label_max_clients.Name = "label_max_clients"
        Me.label_max_clients.Size = New System.Drawing.Size(64, 16)
        Me.label_max_clients.TabIndex = 8
        Me.label_max_clients.Text = "0"
        '
        'label_cur_clients
        '
        Me.label_cur_clients.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label_cur_clients.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.label_cur_clients.Location = New System.Drawing.Point(8, 237)
        Me.label_cur_clients.Name = "label_cur_clients"
        Me.label_cur_clients.Size = New System.Drawing.Size(64, 16)
        Me.label_cur_clients.TabIndex = 9
        Me.label_cur_clients.Text = "0"
        '
        'list_req_clients
        '
        Me.list_req_clients.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.list_req_clients.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.header_name, Me.header_id})
        Me.list_req_clients.FullRowSelect = True
        Me.list_req_clients.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.list_req_clients.HideSelection = False
        Me.list_req_clients.Location = New System.Drawing.Point(8, 24)
        Me.list_req_clients.Name = "list_req_clients"
        Me.list_req_clients.Size = New System.Drawing.Size(168, 280)
        Me.list_req_clients.TabIndex = 10
        Me.list_req_clients.View = System.Windows.Forms.View.Details
        '
        'header_name
        '
        Me.header_name.Text = "Name"
        Me.header_name.Width = 99
        '
        'header_id
        '
        Me.header_id.Text = "Product-ID"
        Me.header_id.Width = 65
        '
        'list_cur_clients
        '
        Me.list_cur_clients.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.list_cur_clients.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.list_cur_clients.FullRowSelect = True
        Me.list_cur_clients.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.list_cur_clients.HideSelection = False
        Me.list_cur_clients.Location = New System.Drawing.Point(8, 24)
        Me.list_cur_clients.Name = "list_cur_clients"
        Me.list_cur_clients.Size = New System.Drawing.Size(168, 141)
        Me.list_cur_clients.TabIndex = 11
        Me.list_cur_clients.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 99
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Product-ID"
        Me.ColumnHeader2.Width = 65
        '
        'panel_req_clients
        '
        Me.panel_req_clients.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panel_req_clients.Controls.Add(Me.list_req_clients)
        Me.panel_req_clients.Controls.Add(Me.lbl_clientsOhne)
        Me.panel_req_clients.Location = New System.Drawing.Point(0, 0)
        Me.panel_req_clients.Name = "panel_req_clients"
        Me.panel_req_clients.Size = New System.Drawing.Size(184, 309)
        Me.panel_req_clients.TabIndex = 12
        '
        'panel_cur_clients
        '
        Me.panel_cur_clients.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_cur_clients.Controls.Add(Me.list_cur_clients)
        Me.panel_cur_clients.Controls.Add(Me.label_cur_clients)
        Me.panel_cur_clients.Controls.Add(Me.label_max_clients)
        Me.panel_cur_clients.Controls.Add(Me.lbl_cur)
        Me.panel_cur_clients.Controls.Add(Me.lbl_max)
        Me.panel_cur_clients.Controls.Add(Me.lbl_clientsMit)
        Me.panel_cur_clients.Location = New System.Drawing.Point(304, 0)
        Me.panel_cur_clients.Name = "panel_cur_clients"
        Me.panel_cur_clients.Size = New System.Drawing.Size(184, 309)
        Me.panel_cur_clients.TabIndex = 13
        '
        'btn_save
        '
        Me.btn_save.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save.Location = New System.Drawing.Point(8, 240)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(104, 24)
        Me.btn_save.TabIndex = 14
        Me.btn_save.Text = "Speichern"
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Location = New System.Drawing.Point(8, 272)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(104, 24)
        Me.btn_cancel.TabIndex = 15
        Me.btn_cancel.Text = "Abbrechen"
        '
        'panel_buttons
        '
        Me.panel_buttons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.panel_buttons.Controls.Add(Me.btn_cancel)
        Me.panel_buttons.Controls.Add(Me.btn_del)
        Me.panel_buttons.Controls.Add(Me.btn_add)
        Me.panel_buttons.Controls.Add(Me.btn_save)
        Me.panel_buttons.Location = New System.Drawing.Point(184, 0)
        Me.panel_buttons.Name = "panel_buttons"
        Me.panel_buttons.Size = New System.Drawing.Size(120, 304)
        Me.panel_buttons.TabIndex = 16
        '
        'reqClientsWatcher
        '
        Me.reqClientsWatcher.EnableRaisingEvents = True
        Me.reqClientsWatcher.Filter = "*.xml"
        Me.reqClientsWatcher.NotifyFilter = System.IO.NotifyFilters.LastWrite
        Me.reqClientsWatcher.SynchronizingObject = Me
        '
        'frm_clients
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(488, 309)
        Me.Controls.Add(Me.panel_buttons)
        Me.Controls.Add(Me.panel_cur_clients)
        Me.Controls.Add(Me.panel_req_clients)
        Me.MinimumSize = New System.Drawing.Size(192, 224)
        Me.Name = "frm_clients"
        Me.Text = "frm_clients"
        Me.panel_req_clients.ResumeLayout(False)
        Me.panel_cur_clients.ResumeLayout(False)
        Me.panel_buttons.ResumeLayout(False)
        CType(Me.reqClientsWatcher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents label_max_clients As System.Windows.Forms.Label
	Friend WithEvents label_cur_clients As System.Windows.Forms.Label
	Friend WithEvents header_name As System.Windows.Forms.ColumnHeader
	Friend WithEvents header_id As System.Windows.Forms.ColumnHeader
    Friend WithEvents list_req_clients As System.Windows.Forms.ListView
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_del As System.Windows.Forms.Button
    Friend WithEvents list_cur_clients As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents panel_req_clients As System.Windows.Forms.Panel
	Friend WithEvents panel_cur_clients As System.Windows.Forms.Panel
	Friend WithEvents panel_buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents reqClientsWatcher As System.IO.FileSystemWatcher
    Friend WithEvents lbl_clientsOhne As System.Windows.Forms.Label
    Friend WithEvents lbl_clientsMit As System.Windows.Forms.Label
    Friend WithEvents lbl_max As System.Windows.Forms.Label
    Friend WithEvents lbl_cur As System.Windows.Forms.Label
#End Region
End Class
