''' <summary>
''' Lets the user manage resources, each shown as a uc_Ressource control in the flow panel
''' Flow_Ressourcen, whose child order is the display order. Load fills the panel from the database
''' and wires each control's move-up and move-down events to MoveControlUp and MoveControlDown. Each
''' of those handlers reorders the panel and then calls SaveReihenfolge, which gives every control
''' its current position. CheckLicenceSettings runs after loading and on each timer tick, and turns
''' the new-resource links on or off against LIC_MaxRess. Closing is cancelled while any control is
''' still being edited.
''' </summary>
Public Class Form_RessourcenAdmin

    '###################################################################################
    '# Klasse:   Form_RessourcenAdmin
    '# Funktion: CRUD für Ressourcen
    '###################################################################################

    '========================================================================================
    '= Checkt ob die max. Anzahl der Ressourcen überschritten wurde. Ist dies der Fall, so
    '= werden die Buttons zum Anlegen neuer Ressourcen deaktiviert.
    '========================================================================================
    Private Sub CheckLicenceSettings()
        ' The count includes new controls that have not been saved yet: with LIC_MaxRess 5 and 5
        ' controls, both links are disabled, and a later call re-enables them once the count drops
        ' below 5.
        If Flow_Ressourcen.Controls.Count >= ModuleGlobal.LIC_MaxRess Then
            'Soviele Ressourcen darf diese Lizenz nicht verwalten
            ll_neuPrimäre.Enabled = False
            ll_neuSekundär.Enabled = False
        Else
            ll_neuPrimäre.Enabled = True
            ll_neuSekundär.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Created in Load and held for the lifetime of the form.
    ''' </summary>
    Dim MyStyle As Class_FormStyle

    Private Sub frm_RessourcenAdmin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        MyStyle = New Class_FormStyle(Me, "Ressourcen bearbeiten")
        'Alle bestehenden Ressourcen laden und als neue Ressource in Flowlayout
        Dim uc_Ressource As uc_Ressource
        ' Each stored resource becomes one control, added in the order the database call returns
        ' them.
        For Each tmp_ClassRessource As ClassRessource In ModuleDatenbank.DBGetAlleRessourcen()
            uc_Ressource = New uc_Ressource(tmp_ClassRessource)
            uc_Ressource.SetStatusProgressBar(ProgBar)
            ' Each control raises these events itself, but the reordering is done on this form's
            ' panel.
            AddHandler uc_Ressource.ItemMoveUp_click, AddressOf MoveControlUp
            AddHandler uc_Ressource.ItemMoveDown_click, AddressOf MoveControlDown

            Flow_Ressourcen.Controls.Add(uc_Ressource)
            FitControlsToFlow()
        Next

        ' Runs after the loop, so the count covers every loaded resource.
        CheckLicenceSettings()

    End Sub

    Private Sub frm_RessourcenAdmin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing


        Dim tmp_Changes As Boolean = False
        ' Every child of the panel is cast to uc_Ressource.
        For Each tmp_uc_Ressource As uc_Ressource In Flow_Ressourcen.Controls
            If tmp_uc_Ressource.IsInChangeMode = True Then
                'Irgendeine dort wird noch bearbeitet
                tmp_Changes = True
                Exit For
            End If
        Next

        If tmp_Changes = True Then
            MessageBox.Show("Mindestens eine Ressource wird noch bearbeitet. Bitte speichern Sie vor dem Beenden alle Änderungen.")
        End If

        ' The form closes only if no control is in change mode.
        e.Cancel = tmp_Changes

    End Sub

    Private Sub ll_neuPrimäre_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_neuPrimäre.LinkClicked
        ' False creates a primary resource and True a secondary one.
        AddNewRessource(False)
    End Sub

    Private Sub ll_neuSekundär_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_neuSekundär.LinkClicked
        AddNewRessource(True)
    End Sub

    Private Sub AddNewRessource(ByVal isSecondary As Boolean)

        Dim tmp_uc_Ressource As uc_Ressource
        ' A new, empty resource object; SetAsNewRessource below marks the control as new.
        Dim uc_Ressource As New ClassRessource

        tmp_uc_Ressource = New uc_Ressource(uc_Ressource)
        AddHandler tmp_uc_Ressource.ItemMoveUp_click, AddressOf MoveControlUp
        AddHandler tmp_uc_Ressource.ItemMoveDown_click, AddressOf MoveControlDown
        tmp_uc_Ressource.SetAsNewRessource(isSecondary)
        tmp_uc_Ressource.SetStatusProgressBar(ProgBar)
        Flow_Ressourcen.Controls.Add(tmp_uc_Ressource)
        ' The new control is added at the end of the panel, so it is scrolled into view.
        Flow_Ressourcen.ScrollControlIntoView(tmp_uc_Ressource)

        ' The new control only counts against the licence limit at the next CheckLicenceSettings,
        ' which is the next timer tick.
        FitControlsToFlow()
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        MessageBox.Show("Wenn Sie Änderungen an den Ressourcen vorgenommen haben sollten Sie den Kalender neu starten.")
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public Sub MoveControlUp(ByVal sender As Object)
        Dim tmp_uc_Ressource As uc_Ressource = sender
        ' The child index is the control's position in the flow layout.
        Dim index As Integer = Flow_Ressourcen.Controls.GetChildIndex(tmp_uc_Ressource)

        ' Math.Max keeps the top control at 0: index 0 stays at 0, and index 3 moves to 2.
        Flow_Ressourcen.Controls.SetChildIndex(tmp_uc_Ressource, Math.Max(0, index - 1))
        ' All positions are renumbered after every move, not just the two controls that swapped.
        SaveReihenfolge()
    End Sub

    Public Sub MoveControlDown(ByVal sender As Object)
        Dim tmp_uc_Ressource As uc_Ressource = sender
        Dim index As Integer = Flow_Ressourcen.Controls.GetChildIndex(tmp_uc_Ressource)

        Flow_Ressourcen.Controls.SetChildIndex(tmp_uc_Ressource, index + 1)
        SaveReihenfolge()
    End Sub

    Public Sub SaveReihenfolge()
        'Reihenfolge der Ressourcen auslesen
        Dim tmp_uc_Ressource As uc_Ressource
        ' With three controls in display order, they get 0, 1 and 2.
        For i As Integer = 0 To Flow_Ressourcen.Controls.Count - 1
            tmp_uc_Ressource = Flow_Ressourcen.Controls(i)
            tmp_uc_Ressource.SetReihenfolge(i)

        Next

    End Sub

    'Damit sich die Controls innerhalb der Flowlayoutpanel vergrößern
    Private Sub frm_RessourcenAdmin_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        FitControlsToFlow()
    End Sub

    Private Sub FitControlsToFlow()
        For Each uc_Ressource As uc_Ressource In Flow_Ressourcen.Controls
            ' Each control spans the panel width minus a fixed 25 pixels.
            uc_Ressource.Width = Flow_Ressourcen.Width - 25


        Next
    End Sub




    '===========================================================================================
    'Prozedur, die beim Erreichen des Timer-Intervals aufgerufen wird.
    '===========================================================================================
    Private Sub Timer_Licence_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Licence.Tick

        ' Repeats the licence check so the links track resources added after loading.
        CheckLicenceSettings()

    End Sub

End Class
