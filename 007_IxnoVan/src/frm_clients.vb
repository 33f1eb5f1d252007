' Lets the user choose which client installations are licensed. On load, the form reads
' license.key through myLicense and quits the application if that fails or the license is invalid.
' It then fills two ListViews: clients listed in clients.xml that are not yet licensed, and
' clients already in the license. The Add and Remove buttons move rows between the lists and call
' addClient or remClient on the same in-memory license. The Save button writes that license back
' to license.key, and a file watcher reloads the lists when a watched file changes.
Imports System.Xml

Public Class frm_clients


    ''' <summary>
    ''' The single license object that every handler reads and edits; changes stay in memory until
    ''' btn_save_Click saves them.
    ''' </summary>
    Private myLicense As New LicenseLoader

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub frm_clients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The watcher's Changed events call loadReqClients, so clients.xml is re-read while the
        ' form is open.
        reqClientsWatcher.Path = Application.StartupPath
        ' Any exception while loading the key ends the application before any label or list is
        ' filled.
        Try
            myLicense.load("license.key")

        Catch ex As Exception
            Application.Exit()
            ' Application.Exit does not stop this handler, so Exit Sub is needed to skip the
            ' remaining setup.
            Exit Sub
        End Try
        If myLicense.getLicence.isValid() = False Then
            Application.Exit()
            Exit Sub
        End If

        setContext()
        Me.label_max_clients.Text = CStr(myLicense.getLicence.getClientsMax)
        Me.label_cur_clients.Text = CStr(myLicense.getLicence.getClientsCur)

        loadReqClients()

    End Sub

    Private Sub loadReqClients()
        Dim xmlDoc As New XmlDocument
        Dim nodeClient As XmlNode
        Dim cur_client_id As String
        Dim cur_client_name As String
        ' Sorting is off while rows are added, so Items.Count - 1 always points at the row just
        ' added; sorting could insert it elsewhere.
        list_req_clients.Sorting = SortOrder.None
        list_cur_clients.Sorting = SortOrder.None

        ' If Load throws, Clear is never reached and the request list keeps its old rows. A client
        ' missing an attribute throws a NullReferenceException, which stops the loop but keeps the
        ' rows already added. The licensed list below is rebuilt either way.
        Try
            xmlDoc.Load("clients.xml")

            nodeClient = xmlDoc.DocumentElement
            Dim numClients As Int32 = nodeClient.SelectNodes("/clients/client").Count
            list_req_clients.Items.Clear()
            For i As Integer = 0 To numClients - 1
                ' XPath positions start at 1, so with three clients, i = 0..2 queries client[1]
                ' through client[3].
                cur_client_name = nodeClient.SelectSingleNode("/clients/client[" & i + 1 & "]/@name").InnerText
                cur_client_id = nodeClient.SelectSingleNode("/clients/client[" & i + 1 & "]/@id").InnerText
                If Not myLicense.getLicence.isClientLicensed(cur_client_name, cur_client_id) Then
                    list_req_clients.Items.Add(cur_client_name)
                    list_req_clients.Items(list_req_clients.Items.Count - 1).SubItems.Add(cur_client_id)
                End If
            Next
        Catch ex As Exception
        End Try
        list_cur_clients.Items.Clear()
        ' The licensed list is rebuilt from the license by index; its second column shows the hash
        ' id.
        For i As Integer = 0 To myLicense.getLicence.getClientsCur - 1
            list_cur_clients.Items.Add(myLicense.getLicence.getClientName(i))
            list_cur_clients.Items(list_cur_clients.Items.Count - 1).SubItems.Add(myLicense.getLicence.getClientHashId(i))
        Next
        list_req_clients.Sorting = SortOrder.Ascending
        list_cur_clients.Sorting = SortOrder.Ascending
    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click

        ' The limit is checked for the whole selection before anything moves: 3 licensed plus 2
        ' selected is 5, which exceeds a maximum of 4, so nothing is added.
        Dim new_client_count As Integer = list_cur_clients.Items.Count + list_req_clients.SelectedItems.Count
        Dim current_item As ListViewItem
        If new_client_count > Int32.Parse(label_max_clients.Text) Then
            MessageBox.Show(i18n("The limit are %0 Clients.", label_max_clients.Text), i18n("Add Client"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Each pass takes SelectedIndices(0), because removing a row also drops it from the
        ' selection and the next selected row becomes first.
        For i As Integer = 0 To list_req_clients.SelectedIndices.Count - 1
            current_item = list_req_clients.Items(list_req_clients.SelectedIndices(0))
            If myLicense.getLicence.addClient(current_item.Text, current_item.SubItems(1).Text) Then
                ' The row must leave one ListView before it joins the other, because a
                ' ListViewItem can belong to only one list.
                list_req_clients.Items.Remove(current_item)
                list_cur_clients.Items.Add(current_item)
                ' The label counts rows in the list, not entries in the license.
                label_cur_clients.Text = CStr(list_cur_clients.Items.Count)
            End If
        Next
    End Sub

    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click
        Dim current_item As ListViewItem
        ' Works like the add loop, in the opposite direction, and has no limit check.
        For i As Integer = 0 To list_cur_clients.SelectedIndices.Count - 1
            current_item = list_cur_clients.Items(list_cur_clients.SelectedIndices(0))
            If myLicense.getLicence.remClient(current_item.Text, current_item.SubItems(1).Text) Then
                list_cur_clients.Items.Remove(current_item)
                list_req_clients.Items.Add(current_item)
                label_cur_clients.Text = CStr(list_cur_clients.Items.Count)
            End If
        Next
    End Sub

    Private Sub list_req_clients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles list_req_clients.SelectedIndexChanged
        If list_req_clients.SelectedIndices.Count > 0 Then
            btn_add.Enabled = True
        Else
            btn_add.Enabled = False
        End If
    End Sub

    Private Sub list_cur_clients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles list_cur_clients.SelectedIndexChanged
        If list_cur_clients.SelectedIndices.Count > 0 Then
            btn_del.Enabled = True
        Else
            btn_del.Enabled = False
        End If
    End Sub

    Private Sub frm_clients_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Centres the button panel, with the list panels on either side: at width 800 and panel
        ' width 100, Left = 350, each list panel is 350 wide, and the right panel starts at 450.
        panel_buttons.Left = CInt(Me.Width / 2 - panel_buttons.Width / 2)
        panel_req_clients.Width = panel_buttons.Left
        panel_cur_clients.Width = panel_req_clients.Width
        panel_cur_clients.Left = panel_buttons.Left + panel_buttons.Width
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Me.Cursor = Cursors.WaitCursor
        ' This is the only place where the edited license is written to disk.
        myLicense.save("license.key")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub reqClientsWatcher_Changed(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs) Handles reqClientsWatcher.Changed
        loadReqClients()
    End Sub

    ''' <summary>
    ''' Sets every caption and column header through i18n; it runs in Load before the count labels
    ''' are filled.
    ''' </summary>
    Private Sub setContext()
        Me.Text = i18n("Manage Clients")

        Me.lbl_clientsMit.Text = i18n("registered clients")
        Me.lbl_clientsOhne.Text = i18n("installed clients")
        Me.btn_add.Text = i18n("Add >>")
        Me.btn_del.Text = i18n("<< Remove ")
        Me.btn_save.Text = i18n("Save")
        Me.btn_cancel.Text = i18n("Cancel")
        Me.list_cur_clients.Columns(0).Text = i18n("Name")
        Me.list_cur_clients.Columns(1).Text = i18n("Product ID")
        Me.list_req_clients.Columns(0).Text = i18n("Name")
        Me.list_req_clients.Columns(1).Text = i18n("Product ID")
        Me.lbl_cur.Text = i18n("cur. clientnumber")
        Me.lbl_max.Text = i18n("max. clientnumber")
    End Sub
End Class
