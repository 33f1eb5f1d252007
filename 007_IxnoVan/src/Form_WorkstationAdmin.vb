''' <summary>
''' Lists the workstations stored in the database in a grid and lets an administrator toggle a
''' station's online flag, delete a station or mark one as the single server. Each action reads the
''' selected row's ID from the first grid column and loads that workstation. It then writes the
''' station back or deletes it, and calls FillList so the grid and the license counter match the
''' database again. The counter turns red when the stored count exceeds LIC_MaxUser.
''' </summary>
Public Class Form_WorkstationAdmin
    Private MyStyle As Class_FormStyle

    Private Sub Form_WorkstationAdmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is a shared setting, so it turns off the cross-thread access check for every
        ' control, not just this form.
        Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, ThisWorkstationName)
        FillList()
    End Sub


    ''' <summary>
    ''' Rebuilds the grid from scratch, so each handler refreshes by calling it. For example, 6
    ''' stations against a limit of 5 shows red, while exactly 5 stays black.
    ''' </summary>
    Private Sub FillList()
        dgv_Workstations.Rows.Clear()
        Dim row As Class_Workstation
        For Each row In DBWorkstation_GetAll()
            dgv_Workstations.Rows.Add(CreateRowParam(row))
        Next
        If DBWorkstation_Count() > LIC_MaxUser Then
            lbl_Stationen.ForeColor = Color.Red
        Else
            lbl_Stationen.ForeColor = Color.Black
        End If

        lbl_Stationen.Text = "Angemeldet: " & vbNewLine & DBWorkstation_Count() & " von " & LIC_MaxUser

    End Sub
    ''' <summary>
    ''' The array order must match the grid's column order, because the handlers read the ID back
    ''' from index 0.
    ''' </summary>
    Private Function CreateRowParam(ByVal ws As Class_Workstation) As Object()
        Dim ret(5) As Object
        ret(0) = ws.ID
        ret(1) = ws.Name
        ret(2) = ws.IP
        ret(3) = ws.HostName
        ret(4) = ws.isOnline
        ret(5) = ws.isServer
        Return ret
    End Function

    Private Sub ll_release_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_release.LinkClicked
        Try
            ' Int then CInt turns the cell value into a whole ID. With no selected row,
            ' SelectedRows(0) throws and the empty Catch skips the update without a message.
            Dim ws As Class_Workstation = DBWorkstation_GetWSfromID(CInt(Int(dgv_Workstations.SelectedRows(0).Cells(0).Value)))
            ws.isOnline = Not ws.isOnline
            ' DBWorkstation_Set signals failure by returning -1.
            If DBWorkstation_Set(ws) = -1 Then
                MessageBox.Show("Fehler beim aktualisieren...")
            End If
        Catch ex As Exception

        End Try
        FillList()

    End Sub

    Private Sub btn_Del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Del.Click
        Try
            Dim ws As Class_Workstation = DBWorkstation_GetWSfromID(CInt(Int(dgv_Workstations.SelectedRows(0).Cells(0).Value)))
            ws.isOnline = Not ws.isOnline
            ' DBWorkstation_Del signals failure by returning False rather than -1.
            If Not DBWorkstation_Del(ws) Then
                MessageBox.Show("Fehler beim löschen...")
            End If
        Catch ex As Exception
        End Try
        FillList()

    End Sub
    Private Sub btn_SetServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SetServer.Click
        Try
            Dim ws As Class_Workstation = DBWorkstation_GetWSfromID(CInt(Int(dgv_Workstations.SelectedRows(0).Cells(0).Value)))

            ' Every station is cleared first so that only one stays marked as server. Failures in
            ' this loop are reported together with the final update.
            Dim allCleared As Boolean = True
            For Each wstatus As Class_Workstation In DBWorkstation_GetAll()
                wstatus.isServer = False
                If DBWorkstation_Set(wstatus) = -1 Then allCleared = False
            Next

            ws.isServer = True
            If DBWorkstation_Set(ws) = -1 OrElse Not allCleared Then
                MessageBox.Show("Fehler beim aktualisieren...")
            End If
        Catch ex As Exception
            ' Unlike the release and delete handlers, this handler shows exceptions together with
            ' their message.
            MessageBox.Show("Fehler beim aktualisieren..." & vbNewLine & ex.Message)
        End Try
        ' The refresh runs even after a failure, so the grid shows what was actually stored.
        FillList()

    End Sub

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub


    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub lbl_Lizenz_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_Lizenz.LinkClicked
        ' ShowDialog opens the license form modally, so this form waits until it closes.
        Dim frm As New Form_Lizenzierung
        frm.ShowDialog()
    End Sub
End Class
