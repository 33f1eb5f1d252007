''' <summary>
''' Shows note controls in the flow panel flow_Notiz. refresh rebuilds the panel from MyControls,
''' reloading them from DBPinboard_GetAllNotepads first when FromDB is set. MyUser must be assigned
''' before Load, which reads its permission to enable creating notes; every note shown or created
''' receives the same user. Showing the container and clicking the refresh links reload from the
''' database, and the trackbar scales the notes.
''' </summary>
Public Class contrNotizContainer
    Dim iWidth As Integer = 300
    Dim iHeight As Integer = 240
    Dim MyControlPadding As Integer = 10

    Public MyControls() As contrNotizzettel
    Public MyUser As ClassUser


#Region "Neue Controls anlegen"

    Private Sub contrNotizContainer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ll_Neu.Enabled = MyUser.IstBerechtigt("Notizzettel erstellen")
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Dim curControl As contrNotizzettel
        For Each curControl In flow_Notiz.Controls
            ' Size is a percentage of 300x240: a TrackBar1.Value of 50 gives 300/100*50 = 150 wide
            ' and 240/100*50 = 120 high, with the Double result rounded on assignment to Integer.
            curControl.Width = iWidth / 100 * TrackBar1.Value
            curControl.Height = iHeight / 100 * TrackBar1.Value
        Next
    End Sub

    Public Sub refresh(Optional ByVal FromDB As Boolean = False, Optional ByVal AlleAnzeigen As Boolean = False)
        ' An empty panel gives Count - 1 = -1, which makes an empty array. The snapshot keeps the
        ' removed controls so they can be disposed after Clear; without FromDB they are only
        ' detached and then re-added from MyControls.
        Dim OldControls(flow_Notiz.Controls.Count - 1) As Control
        flow_Notiz.Controls.CopyTo(OldControls, 0)
        flow_Notiz.Controls.Clear()

        If FromDB Then
            For Each oldControl As Control In OldControls
                oldControl.Dispose()
            Next
            MyControls = DBPinboard_GetAllNotepads()
        End If

        If Not MyControls Is Nothing Then
            For Each curNotepad As contrNotizzettel In MyControls
                ' Only the date part of today is compared, so a note valid until today stays
                ' visible all day; AlleAnzeigen shows expired notes too.
                If curNotepad.Gueltig >= Date.Now.Date Or AlleAnzeigen Then
                    curNotepad.Margin = New Padding(MyControlPadding)
                    curNotepad.MyUser = MyUser
                    flow_Notiz.Controls.Add(curNotepad)
                End If
            Next
        End If
    End Sub

    Private Sub ll_Neu_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Neu.LinkClicked
        'create Notepad
        Dim MyNotepad As New contrNotizzettel
        MyNotepad.Margin = New Padding(MyControlPadding)
        MyNotepad.FocusText = True
        MyNotepad.MyUser = MyUser
        flow_Notiz.Controls.Add(MyNotepad)
        flow_Notiz.ScrollControlIntoView(MyNotepad)
    End Sub
#End Region

    Private Sub ll_Aktualisieren_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Aktualisieren.LinkClicked
        refresh(True)
    End Sub

    Private Sub ll_AlleAnzeigen_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_AlleAnzeigen.LinkClicked
        refresh(True, True)
    End Sub

    Private Sub contrNotizContainer_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' VisibleChanged fires on both showing and hiding, so either one reloads from the
        ' database.
        refresh(True)
    End Sub
End Class
