' A user control that shows one resource as a collapsible panel. It lets the user edit the
' resource's name, time interval and colour, and for a secondary resource also the required count
' and the set of primary resources. It then saves, cancels or deletes the resource through the DB
' routines. FillForm copies the resource into the inputs; setting those texts can raise the
' TextChanged handlers, which switch on change mode, so each refill is followed by
' SetButtonsDisable. Save checks the input with CheckInput, writes the values back into
' MyRessource and then inserts or updates. Ordering is handled by the container through the move
' events and SetReihenfolge, while deletion runs on a background thread that reports to a progress
' bar passed in through SetStatusProgressBar.
Option Explicit On

Public Class uc_Ressource

    ''' <summary>
    ''' Control_small and Control_large are the only two heights SetSmall and SetLarge use; changing
    ''' them changes the collapsed and expanded sizes everywhere.
    ''' </summary>
    Private Control_small As Integer = 80 'Zugeklapptes Objekt ist 80 hoch
    Private Control_large As Integer = 200 'Aufklapptes Objekt ist 200 hoch
    ''' <summary>
    ''' Read by the ll_Ressourcen toggle to decide whether the next click collapses or expands.
    ''' </summary>
    Private isLarge As Boolean = True 'Control ist aufklappt
    ''' <summary>
    ''' True while there are unsaved edits; exposed read-only as IsInChangeMode so the container can
    ''' check it.
    ''' </summary>
    Private isChangeMode As Boolean = False 'Control ist am ändern
    ''' <summary>
    ''' Set only by SetAsNewRessource and cleared after the first successful insert, so later saves
    ''' go to DBUpdateRessource.
    ''' </summary>
    Private isNew As Boolean = False
    ''' <summary>
    ''' The resource being shown and edited; Save writes the input values straight into this object
    ''' before storing it.
    ''' </summary>
    Private MyRessource As ClassRessource
    Private ChangedRessource As ClassRessource
    Private _ProgBar As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Holds the thread started by DeleteRessource.
    ''' </summary>
    Private DelWorker As System.Threading.Thread


    ''' <summary>
    ''' The control starts collapsed; SetSmall also writes the ID of the resource passed in into
    ''' lbl_RessID.
    ''' </summary>
    Public Sub New(ByVal Ressource As ClassRessource)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Initialisierungen nach dem InitializeComponent()-Aufruf hinzufügen.
        MyRessource = Ressource
        ChangedRessource = Ressource
        SetSmall()

    End Sub

    ''' <summary>
    ''' Runs after the constructor and after any SetAsNewRessource call, so the isNew branch here
    ''' sees the fresh resource.
    ''' </summary>
    Private Sub uc_Ressource_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    
        'Runde Ecken
        SolvaNex.FormTools.abrunden(lbl_farbe, 0, 0, lbl_farbe.Width, lbl_farbe.Height, 6)

        ' FillForm can raise the TextChanged handlers and leave the control in change mode; the
        ' next line resets it to the idle state.
        FillForm(MyRessource)

        SetButtonsDisable()

        ' A new resource has nothing stored yet, so it starts in change mode with Save and Cancel
        ' enabled. A new secondary resource is opened wide so its primary list is visible at once.
        If isNew Then


            SetButtonsEnable()
            lbl_farbe.BackColor = Drawing.Color.White

            'set if is Secondary
            If Not MyRessource.isPrimary Then
                SetLarge()
            End If

        End If
    End Sub

    Private Sub FillForm(ByRef _Ressource As ClassRessource)


        ' Defaults for a new resource: placeholder name "<Neu>", interval 15 minutes, white colour
        ' and one required primary resource.
        If isNew Then
            txt_RessName.Text = "<Neu>"
            txt_Intervall.Text = CStr(15)
            lbl_farbe.BackColor = Drawing.Color.White
            txt_anzahlPrimary.Text = "1"
        Else
            txt_RessName.Text = MyRessource.getName
            txt_Intervall.Text = CStr(MyRessource.getIntervall)

            ' The colour is kept as an ARGB integer, the same value Save stores with ToArgb, so
            ' the colour survives a save and reload.
            lbl_farbe.BackColor = Drawing.Color.FromArgb(CInt(MyRessource.getFarbe))

            txt_anzahlPrimary.Text = CStr(MyRessource.getAnzahlPrimary)
        End If


        ' Only a secondary resource gets the expand link and the list of primary resources; a
        ' primary one shows just its radio button and cannot be expanded.
        If Not MyRessource.isPrimary() Then
            ll_Ressourcen.Enabled = True
            rb_secondary.Checked = True

            rb_secondary.Visible = True
            rb_primary.Visible = False

            'Füllen der primary ItemBox
            fuellenPrimary()
            CheckPrimaryItems()

        Else
            ll_Ressourcen.Enabled = False
            rb_primary.Checked = True

            rb_secondary.Visible = False
            rb_primary.Visible = True
        End If

    End Sub

    Private Sub SetButtonsEnable()

        ll_Save.Enabled = True
        ll_cancel.Enabled = True
        isChangeMode = True
        ' Light yellow background marks unsaved changes; SetButtonsDisable restores the grey idle
        ' colour.
        panel_main.BackColor = Drawing.Color.FromArgb(255, 255, 192)


    End Sub
    Private Sub SetButtonsDisable()

        ll_Save.Enabled = False
        ll_cancel.Enabled = False
        isChangeMode = False
        panel_main.BackColor = Drawing.Color.FromArgb(180, 187, 197)

    End Sub

    ''' <summary>
    ''' Rebuilds the checklist from the database with the names of all primary resources, so the
    ''' choice always reflects the current stored set.
    ''' </summary>
    Private Sub fuellenPrimary()
        Dim aktRes As ClassRessource

        clst_primary.Items.Clear()

        For Each aktRes In DBGetAlleRessourcen()

            If aktRes.isPrimary Then
                clst_primary.Items.Add(aktRes.getName)
            End If
        Next


    End Sub
    ''' <summary>
    ''' Each list entry is first unchecked and then checked if its name equals the name of any
    ''' primary resource linked to MyRessource, so matching is by name only.
    ''' </summary>
    Private Sub CheckPrimaryItems()
        Dim x As Integer, i As Integer
        Dim aktRes As ClassRessource
        For x = 0 To clst_primary.Items.Count - 1
            clst_primary.SetItemChecked(x, False)
            For i = 0 To MyRessource.getPrimaryRessourcen.Count - 1
                aktRes = MyRessource.getPrimaryRessourcen.Item(i)
                If clst_primary.Items(x) = aktRes.getName Then
                    clst_primary.SetItemChecked(x, True)
                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Gathers every error into one message rather than stopping at the first one. It returns True
    ''' only when no error was found, and otherwise shows the message and returns False.
    ''' </summary>
    Private Function CheckInput() As Boolean
        Dim sReturn As Boolean = False
        Dim sErrMsg As String = ""
        Dim AnzahlPrimaryRes As Integer = 0

        If txt_RessName.Text.Trim = "" Then
            sErrMsg += "- Es muss ein Name für die Ressource angegeben werden." & vbNewLine
        End If

        If txt_Intervall.Text.Trim = "" Then
            sErrMsg += "- Es muss die Anzahl der Minuten für den Zeitintervall angegeben werden." & vbNewLine
        Else
            Try
                ' The same variable holds the interval here and the primary count below; a
                ' non-numeric text makes CInt throw and lands in the Catch.
                AnzahlPrimaryRes = CInt(txt_Intervall.Text)

                If AnzahlPrimaryRes < 1 Or AnzahlPrimaryRes > 600 Then
                    sErrMsg += "- Der Wert für die Standardzeitintervall darf nur zwischen 1 und 600 liegen" & vbNewLine
                End If

            Catch ex As Exception
                sErrMsg += "- Der Wert für die Standardzeitintervall darf nur zwischen 1 und 600 liegen" & vbNewLine
            End Try
        End If

        If Not MyRessource.isPrimary Then
            If txt_anzahlPrimary.Text.Trim = "" Then
                sErrMsg += "- Es muss die Anzahl der primären Ressourcen angegeben werden." & vbNewLine
            Else
                Try
                    AnzahlPrimaryRes = CInt(txt_anzahlPrimary.Text)

                    If AnzahlPrimaryRes < 1 Or AnzahlPrimaryRes > 10 Then
                        sErrMsg += "- Der Wert für die primären Ressourcen darf nur zwischen 1 und 10 liegen" & vbNewLine
                        ' -1 marks an invalid count so the comparison with the checked items is
                        ' skipped. Example: a count of 3 with only 2 entries checked adds the "not
                        ' enough" message.
                        AnzahlPrimaryRes = -1
                    End If

                Catch ex As Exception
                    sErrMsg += "- Der Wert für die primären Ressourcen darf nur zwischen 1 und 10 liegen" & vbNewLine
                    AnzahlPrimaryRes = -1
                End Try

            End If

            If AnzahlPrimaryRes <> -1 Then
                If clst_primary.CheckedItems.Count < AnzahlPrimaryRes Then
                    sErrMsg += "- Es sind nicht genügend primäre Ressourcen gewählt." & vbNewLine
                End If
            End If
        End If

        If sErrMsg = "" Then
            'keine Fehler
            sReturn = True
        Else
            sErrMsg = "Folgende Fehler sind aufgetreten:" & vbNewLine & vbNewLine & sErrMsg & vbNewLine & "Sie müssen die Fehler beheben wenn Sie die Änderungen speichern wollen."
            MessageBox.Show(sErrMsg, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


        'return
        Return sReturn
    End Function

#Region "Event deklaration"

    Public Event ItemMoveUp_click(ByVal sender As Object)
    Public Event ItemMoveDown_click(ByVal sender As Object)

#End Region

#Region "Functions"

    ''' <summary>
    ''' Must be called before a delete is started, because thr_DelRessource uses _ProgBar.
    ''' </summary>
    Public Sub SetStatusProgressBar(ByRef ProgBar As ProgressBar)
        _ProgBar = ProgBar
    End Sub

    ''' <summary>
    ''' Writes the new position to the database at once, without going through Save.
    ''' </summary>
    Public Sub SetReihenfolge(ByVal Pos As Integer)
        MyRessource.setReihenfolge(Pos)
        DBUpdateRessource(MyRessource)
    End Sub

    ''' <summary>
    ''' Call after the constructor and before the control loads; it replaces MyRessource, so Load
    ''' and FillForm show the new-resource defaults. The first category from
    ''' DBGetAlleKategorienKomplett is split into a five-character ID and the remaining name; for
    ''' example, "00012Text" gives Kat_ID 12 and category "Text". Level 2 is used for a secondary
    ''' resource and level 1 otherwise.
    ''' </summary>
    Public Sub SetAsNewRessource(ByVal isSecondary As Boolean)
        Dim NewRessourceKat As String

        isNew = True
        MyRessource = New ClassRessource
        NewRessourceKat = DBGetAlleKategorienKomplett()(0)

        MyRessource.setKat_ID(CInt(NewRessourceKat.Substring(0, 5)))
        MyRessource.setKategorie(NewRessourceKat.Substring(5))

        If isSecondary Then
            MyRessource.setLevel(2)
        Else
            MyRessource.setLevel(1)
        End If

    End Sub
#End Region


#Region "Properties"

    Public ReadOnly Property IsInChangeMode() As Boolean
        Get
            Return isChangeMode
        End Get
    End Property

    Public ReadOnly Property GetRessource() As ClassRessource
        Get
            Return MyRessource
        End Get
    End Property

#End Region

#Region "Auf und Zu klicken"
    ''' <summary>
    ''' Shows the primary count and the checklist and sets the full height.
    ''' </summary>
    Public Sub SetLarge()
        Me.Height = Control_large
        txt_anzahlPrimary.Visible = True

        clst_primary.Visible = True
        lbl_AnzahlPrimaryRes.Visible = True
        Me.Height = Control_large
        isLarge = True
        'Runde Ecken
        SolvaNex.FormTools.abrunden(panel_main, 0, 0, panel_main.Width, panel_main.Height, 6)
    End Sub
    Public Sub SetSmall()
        Me.Height = Control_large 'Höhe temporär grösser machen (vor verkleinern)
        txt_anzahlPrimary.Visible = False
        clst_primary.Visible = False
        lbl_AnzahlPrimaryRes.Visible = False

        ' The ID label is refreshed each time the control collapses.
        lbl_RessID.Text = CStr(MyRessource.getID)

        Me.Height = Control_small 'Höhe auf small setzen
        isLarge = False
        'Runde Ecken
        SolvaNex.FormTools.abrunden(panel_main, 0, 0, panel_main.Width, panel_main.Height, 6)
    End Sub

    Public Sub SetChangeMode()
        SetButtonsEnable()

    End Sub
#End Region

#Region "Input Menu"


#Region "Text Change Events"
    Private Sub txt_RessName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RessName.Enter
        ' Clears the "<Neu>" placeholder on first focus so the user does not have to delete it by
        ' hand.
        If txt_RessName.Text = "<Neu>" Then
            txt_RessName.Text = ""
        End If
    End Sub

    Private Sub txt_RessName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RessName.TextChanged
        SetButtonsEnable()
    End Sub
    Private Sub txt_Intervall_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Intervall.TextChanged
        SetButtonsEnable()
    End Sub

    Private Sub txt_anzahlPrimary_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_anzahlPrimary.TextChanged
        SetButtonsEnable()
    End Sub
#End Region

    Private Sub clst_primary_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clst_primary.Click
        SetButtonsEnable()
    End Sub

    Private Sub ll_Ressourcen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Ressourcen.LinkClicked
        If isLarge Then

            'Wenn gross, dann wird es klein gemacht
            SetSmall()

        Else

            'Wenn klein, dann wird es gross gemacht
            SetLarge()

        End If

    End Sub

    Private Sub ll_UserRechte_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_UserRechte.LinkClicked
        Dim MyFormUserAdmin As New frmUserAdmin
        ' Opens the user administration dialog modally for the current user and disposes it once
        ' it closes.
        MyFormUserAdmin.User = MyUser
        MyFormUserAdmin.ShowDialog()
        MyFormUserAdmin.Dispose()
    End Sub

    Private Sub ll_delete_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_delete.LinkClicked
        ' A resource that was never saved has nothing in the database, so the control just removes
        ' itself without asking.
        If isNew Then
            Me.Dispose()
            Exit Sub
        End If

        ' The default button is No (Button2), so pressing Enter does not delete the resource and
        ' its appointments.
        If MessageBox.Show("ACHTUNG: Mit dem löschen der Ressource werden alle enthaltenen Termine mit gelöscht." & vbNewLine & vbNewLine & _
                           "Es wird dringend empfohlen vor dem löschen eine Datensicherung anzufertigen!" & vbNewLine & vbNewLine & _
                           "Wollen Sie die Ressource wirklich löschen?", _
                           "Ressource löschen", _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Exclamation, _
                           MessageBoxDefaultButton.Button2 _
                           ) = Windows.Forms.DialogResult.Yes Then
            DeleteRessource()
        End If

    End Sub

    Private Sub ll_Save_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Save.LinkClicked
        'Speichern

        If Not CheckInput() Then
            ' On a validation failure the background turns light red and the control stays in
            ' change mode with the edits kept.
            panel_main.BackColor = Drawing.Color.FromArgb(255, 192, 192)
            Exit Sub
        End If
        panel_main.BackColor = Drawing.Color.FromArgb(180, 187, 197)

        With MyRessource
            .setFarbe(lbl_farbe.BackColor.ToArgb)
            .setName(txt_RessName.Text)
            .setIntervall(CInt(txt_Intervall.Text))
            ' 999 only fills the order field; the real position is written later through
            ' SetReihenfolge.
            .setReihenfolge(999) 'Setzen von 999, damit ein Wert nicht leer ist. Wird extra noch geupdated

            If Not .isPrimary Then
                ' The linked primary resources are rebuilt from scratch out of the checked names,
                ' so unchecked entries are dropped.
                .getPrimaryRessourcen.Clear()

                .setAnzahlPrimary(CInt(txt_anzahlPrimary.Text))

                For Each str As String In clst_primary.CheckedItems
                    .getPrimaryRessourcen.Add(getRessourceZuName(str))
                Next
            End If
        End With
        If isNew Then
            DBInsertRessource(MyRessource)
            isNew = False
        Else
            DBUpdateRessource(MyRessource)
        End If

        SetButtonsDisable()

    End Sub

    Private Sub ll_cancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_cancel.LinkClicked
        ' Discards edits by reloading the inputs from MyRessource, which Save has not yet changed.
        FillForm(MyRessource)
        SetButtonsDisable()
    End Sub

    Private Sub lbl_farbe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_farbe.Click
        Dim ColorDial As New ColorDialog

        ' The dialog opens with the current colour; only OK applies the new one and enters change
        ' mode.
        ColorDial.Color = lbl_farbe.BackColor

        If ColorDial.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl_farbe.BackColor = ColorDial.Color
            SetButtonsEnable()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The control raises the move events and passes itself as sender, so the container can reorder
    ''' its panels.
    ''' </summary>
    Private Sub btn_down_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_down.Click
        'runter
        RaiseEvent ItemMoveDown_click(Me)
    End Sub

    Private Sub btn_up_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_up.Click
        'hoch
        RaiseEvent ItemMoveUp_click(Me)
    End Sub

#Region "Delete Ressource"

    Private Sub DeleteRessource()
        ' The delete runs on a background thread so the UI stays responsive; IsBackground keeps
        ' the thread from holding the process open on exit.
        DelWorker = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf thr_DelRessource))
        DelWorker.IsBackground = True
        DelWorker.Start()
    End Sub

    ''' <summary>
    ''' _ProgBar must already be set through SetStatusProgressBar. The panel is only removed if the
    ''' deletion reports success. The controls are changed on the UI thread.
    ''' </summary>
    Private Sub thr_DelRessource()
        _ProgBar.Invoke(Sub() _ProgBar.Visible = True)

        If DBDeleteRessource(MyRessource, _ProgBar) Then
            Me.Invoke(Sub() Me.Dispose())
        End If

        ' Runs whether or not the delete succeeded, so the progress bar is hidden again in both
        ' cases.
        _ProgBar.Invoke(Sub() _ProgBar.Visible = False)
    End Sub
#End Region

    ''' <summary>
    ''' Rounds the panel again whenever the control is resized, because the rounded outline is
    ''' computed from the current width and height.
    ''' </summary>
    Private Sub uc_Ressource_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'Runde Ecken
        SolvaNex.FormTools.abrunden(panel_main, 0, 0, panel_main.Width, panel_main.Height, 6)
    End Sub

End Class
