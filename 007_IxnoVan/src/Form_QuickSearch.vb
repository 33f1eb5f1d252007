' Shows a quick-search dialog for appointments. The caller sets x, y, w and h before showing it,
' and it raises Appointment_Selected with a clone of each chosen ClassTermin. A search clears the
' result list, fills it from ComplAppList_SearchWithText and then moves focus to the list, so
' Enter and Right act on the results at once. The "only from today" checkbox is restored from
' ModuleGlobal.MySettings on load and written back whenever it changes.
Imports Qios.DevSuite.Components.Tools


Public Class Form_QuickSearch

    Public Event Appointment_Selected(ByVal Termin As ClassTermin)
    Public Event Form_Closed()

    ''' <summary>
    ''' Position and size that Load applies, so they must be set before the form is shown.
    ''' </summary>
    Public x As Integer
    Public y As Integer
    Public w As Integer
    Public h As Integer

    Private MyStyle As Class_FormStyle

    Private Sub Form_QuickSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MyStyle = New Class_FormStyle(Me, "Schnellsuche")

        Me.Location = New Point(x, y)
        Me.Height = h
        Me.Width = w
        ' The column stays narrow until a search or a resize widens it to the list width minus 20.
        lv_Result.Columns(0).Width = 10

        ' Setting Checked here raises CheckedChanged, which writes the same value back to the
        ' settings.
        cbx_NurAbHeute.Checked = ModuleGlobal.MySettings.QuicksearchNurAbHeute
    End Sub

    Private Sub Form_QuickSearch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Raised on every close, whether by Cancel, by SelectAndLeave or by the window itself.
        RaiseEvent Form_Closed()
    End Sub

    Private Sub btn_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Search.Click
        lv_Result.Columns(0).Width = lv_Result.Width - 20
        StartSuche()
    End Sub


    Private Sub txt_Pattern_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Pattern.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' As the search button: the result column gets the list's width first.
                btn_Search_Click(sender, e)
        End Select
    End Sub

    Private Sub StartSuche()

        Dim datAb As System.DateTime
        ' Nothing gives the default DateTime, DateTime.MinValue, so unchecked means no lower date
        ' bound.
        datAb = Nothing
        If cbx_NurAbHeute.Checked = True Then datAb = DateTime.Now

        lv_Result.Items.Clear()

        Dim neuesItem As ListViewItem
        Dim termin As ClassTermin
        ' An empty pattern leaves the list cleared without searching.
        If txt_Pattern.Text <> "" Then
            For Each termin In ComplAppList_SearchWithText(txt_Pattern.Text, datAb)
                neuesItem = New ListViewItem
                ' The item keeps a clone, so the listeners get a copy and not the stored
                ' appointment.
                neuesItem.Tag = termin.Clone
                neuesItem.Text = termin.getDatumVon & " - " & termin.getText

                lv_Result.Items.Add(neuesItem)
            Next
        End If

        ' Focus moves to the results, so their key handlers take over.
        lv_Result.Select()

    End Sub

    Private Sub lv_Result_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_Result.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SelectAndLeave()
            Case Keys.Right
                SelectOnly()
        End Select
    End Sub

    Private Sub lv_Result_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv_Result.MouseClick
        SelectOnly()
    End Sub

    Private Sub lv_Result_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv_Result.MouseDoubleClick
        SelectAndLeave()
    End Sub

    Private Sub SelectOnly()
        Try
            ' With nothing selected, SelectedItems(0) throws and the empty Catch makes the call a
            ' no-op.
            RaiseEvent Appointment_Selected(CType(lv_Result.SelectedItems(0).Tag, ClassTermin))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SelectAndLeave()
        Try
            RaiseEvent Appointment_Selected(CType(lv_Result.SelectedItems(0).Tag, ClassTermin))
            ' Close is reached only if the event was raised, so without a selection the form stays
            ' open.
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub lv_Result_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_Result.Resize
        lv_Result.Columns(0).Width = lv_Result.Width - 20
    End Sub

    Private Sub cbx_NurAbHeute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_NurAbHeute.CheckedChanged
        ModuleGlobal.MySettings.QuicksearchNurAbHeute = cbx_NurAbHeute.Checked
    End Sub

End Class
