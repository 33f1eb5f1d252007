' Shows one recall and its sequence of steps as a collapsible strip whose siblings in the same
' parent are all of this type, and lets the user mark, undo, edit and delete them.
' CalculateFormItems builds the list view from Recall: each row's Tag holds its ClassRecallItem,
' and a status panel takes the colour of the step named by Item_ID. The edit panel writes changes
' into those tagged items. SaveRecall then rebuilds a recall from the rows, stores it, reloads it
' and finds the step again. Recall and Item_ID must be set before CalculateFormItems runs.
Option Strict Off

Public Class contrRecall

    Public MyRecall As ClassRecall
    Public MyPat As ClassPPPatient

    ''' <summary>
    ''' Patient chosen in the edit panel. SetSelectedItem sets it to MyPat as a baseline, GetPatient
    ''' replaces it, ll_Schliessen compares it with MyPat and ll_Speichern applies it.
    ''' </summary>
    Private MyPatTemp As ClassPPPatient
    Public ControlRefresh As Boolean = False
    ''' <summary>
    ''' Row of the last selection, used by SetSelectedItem and ll_Speichern. It stays 0, the first
    ''' row, until the user selects one, and keeps its old value when the selection is cleared.
    ''' </summary>
    Private tempLVIndex As Integer = 0
    ''' <summary>
    ''' Id of the step this control stands for. It decides the status colour and which step
    ''' done/undo acts on, and only that step has its due date recalculated on save. SaveRecall can
    ''' reassign it after reloading.
    ''' </summary>
    Private ItemID As Integer
    ''' <summary>
    ''' Expand and ll_Expand_LinkClicked test for these exact heights, so any other height counts as
    ''' expanded.
    ''' </summary>
    Private myHeightEpanded As Integer = 185
    Private myHeightCollapsed As Integer = 62
    ''' <summary>
    ''' ColorG also acts as state: CalculateFormItems reads a green panel as "tracked step done",
    ''' and ll_Speichern refuses to edit green rows.
    ''' </summary>
    Private ColorR As Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
    Private ColorG As Color = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    Private ColorY As Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    Private ColorW As Color = System.Drawing.Color.White
    ''' <summary>
    ''' Resize sets the first column to control width minus this margin.
    ''' </summary>
    Private ColumnDiff As Integer = 75
    ''' <summary>
    ''' Only the value "Q-Med" makes the patient link do anything.
    ''' </summary>
    Private AnbindungAIS As String
    Private CallQMedProcess As Boolean
    Public DisposeFinished As Boolean = False
    Public ShowForm As Boolean = True

    Public Sub New()
        InitializeComponent()
        ' Wired by hand because ll_Zuruecksetzen_LinkClicked has no Handles clause.
        AddHandler ll_Zuruecksetzen.LinkClicked, AddressOf ll_Zuruecksetzen_LinkClicked
    End Sub

    Private Sub contrRecall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        AnbindungAIS = getSetting(getAppPath() & "Kalender.ini", "Patientendaten", "Quelle")

        'Call_Q-Med Prozess readout
        Try
            ' Any value Convert.ToBoolean cannot parse falls back to True, so bringing the process
            ' to the front stays on unless it is turned off explicitly.
            CallQMedProcess = Convert.ToBoolean(getSetting(getAppPath() & "Kalender.ini", "Allgemein", "CallProcess"))
        Catch ex As Exception
            CallQMedProcess = True
        End Try
    End Sub

    Public Sub ll_Patientaufrufen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Patientaufrufen.LinkClicked

        Select Case AnbindungAIS    'Q-Med
            Case "Q-Med"
                Dim strOutput As String

                ' A patient number of -1 skips the call entirely.
                Dim intPNR As Integer = CInt(MyPat.getPatientennummer())
                If intPNR <> -1 Then
                    Try
                        If CallQMedProcess Then
                            ' When no process has that name, the loop runs zero times and no
                            ' dialog appears. Each AppActivate failure is swallowed by the inner
                            ' Try, so only an exception outside it reaches the dialog.
                            Dim myOmnisProc() As Process = Process.GetProcessesByName("OMNIS7")
                            Dim z As Integer
                            For z = 0 To myOmnisProc.Length - 1
                                Try
                                    AppActivate(myOmnisProc(0).Id)
                                Catch ex As Exception
                                End Try
                            Next
                        End If
                    Catch ex As Exception

                        strOutput = "Q-Med wurde nicht als Prozess gefunden." & vbCrLf & vbCrLf & _
                                    "Lösung 1: Q-Med wurde nicht gestartet! Bitte starten Sie Q-Med" & vbCrLf & vbCrLf & _
                                    "Lösung 2: Dieses Problem tritt in einer Terminalserver-Umgebungen auf. Dann muss diese Funktions deaktiviert werden!" & vbCrLf & vbCrLf & _
                                    "Soll die Funktion deaktiviert werden?"

                        ' No is the default button. Only Yes acts: it stores CallProcess=False and
                        ' turns activation off for this session. QMed_ActivatePatient runs after
                        ' the dialog whatever the answer.
                        Select Case MessageBox.Show(strOutput, _
                                                    "Fehler beim Aufruf von Q-Med", _
                                                    MessageBoxButtons.YesNo, _
                                                    MessageBoxIcon.Question, _
                                                    MessageBoxDefaultButton.Button2)

                            Case Windows.Forms.DialogResult.Yes
                                Call setSetting(getAppPath() & "Kalender.ini", "Allgemein", "CallProcess", "False")
                                CallQMedProcess = False

                            Case Windows.Forms.DialogResult.None

                            Case Windows.Forms.DialogResult.OK

                            Case Windows.Forms.DialogResult.Cancel

                            Case Windows.Forms.DialogResult.Abort

                            Case Windows.Forms.DialogResult.Retry

                            Case Windows.Forms.DialogResult.Ignore

                        End Select

                    End Try

                    QMed_ActivatePatient(intPNR)        'Q-Med
                End If
        End Select

    End Sub

    Private Sub ll_loeschen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_loeschen.LinkClicked
        If MessageBox.Show("Wollen Sie diesen Recall löschen?", "Löschen bestätigen", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' Deletes the whole recall by its id, not just one step, then removes this control.
            Call DBRecall_DelRecall(Recall.id)
            Me.Dispose()
        End If
    End Sub

    Private Sub ll_Bearbeiten_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Bearbeiten.LinkClicked
        Me.Expand()
        Call Me.ShowEditPanel()
    End Sub

    Private Sub ll_Erledigt_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Erledigt.LinkClicked
        Call SetErledigt()
    End Sub
    ''' <summary>
    ''' Finds the row whose step id equals ItemID and stamps it done today. This only happens while
    ''' it still holds the 1900-01-01 marker, so a second call leaves the date alone. The step is
    ''' saved and the list rebuilt. ControlRefresh is set either way.
    ''' </summary>
    Public Sub SetErledigt()
        Dim lvitem As ListViewItem
        Dim myitem As ClassRecallItem
        For Each lvitem In Me.lv_RecallItems.Items
            myitem = CType(lvitem.Tag, ClassRecallItem)
            If myitem.id = ItemID Then Exit For
        Next

        If myitem.DatErledigt.Date = New DateTime(1900, 1, 1).Date Then
            myitem.DatErledigt = DateTime.Now.Date()
            Call SaveRecall()
            Call Me.SetRecallFormItems()
        End If
        Me.ControlRefresh = True

    End Sub

    Private Sub ll_Zuruecksetzen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Takes back "erledigt" for the selected step: it gets the "not done" marker 1900-01-01 again.
        Dim lvitem As ListViewItem
        Dim myitem As ClassRecallItem = Nothing
        For Each lvitem In Me.lv_RecallItems.Items
            myitem = CType(lvitem.Tag, ClassRecallItem)
            If myitem.id = ItemID Then Exit For
        Next

        ' The Nothing check covers an empty list, where the loop assigns nothing.
        If myitem IsNot Nothing AndAlso myitem.DatErledigt.Date <> New DateTime(1900, 1, 1).Date Then
            myitem.DatErledigt = New DateTime(1900, 1, 1)
            Call SaveRecall()
            Call Me.SetRecallFormItems()
        End If
        Me.ControlRefresh = True
    End Sub

    Private Sub ll_Expand_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Expand.LinkClicked
        If Me.Height = myHeightCollapsed Then
            Expand()
        Else
            Collapse()
        End If
    End Sub

    ''' <summary>
    ''' The Try covers calls made before the list view has a column.
    ''' </summary>
    Private Sub contrRecall_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            lv_RecallItems.Columns(0).Width = Me.Width - ColumnDiff
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Collapse()
        Me.Height = myHeightCollapsed
        ll_Expand.Text = "Details..."
    End Sub

    ''' <summary>
    ''' Collapses every control in the parent, this one included, and then expands this one, so at
    ''' most one strip is open. The typed For Each casts each sibling, so a control of another type
    ''' in that parent throws InvalidCastException. Parent must be set.
    ''' </summary>
    Public Sub Expand()
        If Me.Height <> myHeightEpanded Then
            Dim cr As contrRecall
            For Each cr In Me.Parent.Controls
                cr.Collapse()
            Next
            Me.Height = myHeightEpanded
            panel_StatusColor.Height = myHeightEpanded
            ll_Expand.Text = "Einfach..."
        End If
    End Sub

    Public Property Item_ID() As Integer
        Get
            Return ItemID
        End Get
        Set(ByVal Value As Integer)
            ItemID = Value
        End Set
    End Property

    Public Property Recall() As ClassRecall
        Get
            Return MyRecall
        End Get
        Set(ByVal Value As ClassRecall)
            MyRecall = Value
        End Set
    End Property

    Public Property Patient() As ClassPPPatient
        Get
            Return MyPat
        End Get
        Set(ByVal Value As ClassPPPatient)
            MyPat = Value
        End Set
    End Property
    ''' <summary>
    ''' Collapsed is always the starting state. ShowForm becomes False when the tracked step came
    ''' out green. It is never set back to True here.
    ''' </summary>
    Public Sub CalculateFormItems()
        Call SetRecallFormItems()

        If Me.panel_StatusColor.BackColor = ColorG Then
            ShowForm = False
        End If

        Me.Height = myHeightCollapsed
    End Sub

    ''' <summary>
    ''' Rebuilds rows and header from MyRecall. The status panel starts white and the patient is
    ''' reloaded by PatID, so the recall's name shows when none is found.
    ''' </summary>
    Private Sub SetRecallFormItems()
        lv_RecallItems.Items.Clear()
        Me.panel_StatusColor.BackColor = ColorW
        Try
            Dim myitem As ClassRecallItem
            MyPat = DBPat_LoadbyAIS(Me.Recall.PatID.ToString.Trim)
            If MyPat Is Nothing Then
                Me.txt_RecallInfo1.Text = MyRecall.Bez
            Else
                txt_RecallInfo1.Text = MyPat.getPatientennummer.Trim & " - " & _
                                       (MyPat.getTitel & " ").Trim & _
                                       " " & MyPat.getNachname.Trim & " " & MyPat.getVorname.Trim & _
                                       "  - Tel: " & MyPat.getTel.Trim
            End If


            ' myDate carries the last known date, either the done date or the due date, forward in
            ' list order. A step without a date is projected from the step before it.
            Dim myDate As DateTime = New DateTime(1900, 1, 1)
            Dim NextItemFound As Boolean = False
            Dim lvitem As ListViewItem
            ' Example: A done, B due in the past, C undated. A gets a green row, and the panel
            ' turns green only if A is the tracked step. B turns row and panel red and sets
            ' NextItemFound. C is projected from B's due date, and lbl_Faellig names C.
            For Each myitem In MyRecall.items
                lvitem = New ListViewItem
                If myitem.DatErledigt > New DateTime(1900, 1, 1) Then               'erledigter Eintrag
                    lvitem.BackColor = ColorG
                    lvitem.Tag = myitem
                    lvitem.Text = myitem.Bez & "(" & myitem.TWMQJ_Wert & "/" & myitem.TWMQJ & ") Fällig: " & myitem.DatRecall.ToShortDateString & _
                                  " - Erled.: " & myitem.DatErledigt.ToShortDateString
                    myDate = myitem.DatErledigt
                    If myitem.id = ItemID Then
                        panel_StatusColor.BackColor = ColorG
                        txt_RecallInfo2.Text = myitem.DatRecall.ToShortDateString & " - " & _
                                               Me.MyRecall.Bez.Trim & " (" & myitem.Bez.Trim & ")"
                    End If
                ElseIf myitem.DatRecall > New DateTime(1900, 1, 1) Then             'datum berechnet
                    lvitem.Tag = myitem
                    lvitem.Text = myitem.Bez & "(" & myitem.TWMQJ_Wert & "/" & myitem.TWMQJ & ") Fällig: " & myitem.DatRecall.ToShortDateString
                    myDate = myitem.DatRecall
                    If myitem.DatRecall.Date >= DateTime.Now.Date Then
                        If Me.panel_StatusColor.BackColor <> ColorG Then
                            NextItemFound = True
                            txt_RecallInfo2.Text = myitem.DatRecall.ToShortDateString & " - " & _
                                                   Me.MyRecall.Bez.Trim & " (" & myitem.Bez & ")"
                            Me.panel_StatusColor.BackColor = ColorY
                            lvitem.BackColor = ColorY
                        End If
                    Else
                        If Me.panel_StatusColor.BackColor <> ColorG Then
                            NextItemFound = True
                            txt_RecallInfo2.Text = myitem.DatRecall.ToShortDateString & " - " & _
                                                   Me.MyRecall.Bez.Trim & " (" & myitem.Bez & ")"
                            Me.panel_StatusColor.BackColor = ColorR
                            lvitem.BackColor = ColorR
                        End If
                    End If
                Else                                                                'berechnung nötig
                    lvitem.Tag = myitem
                    myDate = CalculateDateFromRecallEntry(myDate, myitem.TWMQJ_Wert, myitem.TWMQJ, False)
                    lvitem.Text = myitem.Bez & "(" & myitem.TWMQJ_Wert & "/" & myitem.TWMQJ & ") Voraussichtlich: " & _
                                  myDate.ToShortDateString
                    ' Only the first undated step right after a dated one becomes the "next
                    ' recall". Clearing the flag keeps later undated steps out.
                    If NextItemFound Then
                        lbl_Faellig.Text = "Nächster Recall: " & myitem.Bez & "(" & myitem.TWMQJ_Wert & "/" & myitem.TWMQJ & ")"
                        NextItemFound = False
                    End If
                End If
                lv_RecallItems.Items.Add(lvitem)
            Next

            ' With no steps, the index is -1 and this throws, so an empty recall ends in the catch
            ' below.
            Dim myLastItem As ClassRecallItem = CType(lv_RecallItems.Items(lv_RecallItems.Items.Count - 1).Tag, ClassRecallItem)
        Catch ex As Exception
            ' Late binding, allowed by Option Strict Off, blanks the Text of each direct child.
            ' Controls without a settable Text are skipped. Aqua marks the failed load, and
            ' CalculateFormItems does not treat it as done.
            Dim myctrl
            For Each myctrl In Me.Controls
                Try
                    myctrl.Text = ""
                Catch
                End Try
            Next
            Me.panel_StatusColor.BackColor = Color.Aqua
        End Try

    End Sub

    ''' <summary>
    ''' Opens the edit panel at a fixed position and fills it from the header, the recall name and
    ''' the row at tempLVIndex.
    ''' </summary>
    Private Sub ShowEditPanel()
        Me.panel_Edit.Location = New Point(43, 3)
        Me.panel_Edit.Visible = True
        Me.txt_Pat.Text = Me.txt_RecallInfo1.Text
        Me.txt_RecallBez.Text = Me.Recall.Bez
        Me.SetSelectedItem()
    End Sub

    Private Sub SetSelectedItem()

        Try
            Dim myitem As ClassRecallItem = CType(lv_RecallItems.Items(tempLVIndex).Tag, ClassRecallItem)

            Me.txt_ItemBez.Text = myitem.Bez
            Me.txt_TWMJ_Wert.Text = myitem.TWMQJ_Wert
            ' Letters t/w/m/j/q map to combo texts, the reverse of the mapping in ll_Speichern.
            ' Any other letter leaves the combo text as it was.
            Select Case myitem.TWMQJ
                Case "t"
                    Me.ComboTMWJQ.Text = "Tag(e)"
                Case "w"
                    Me.ComboTMWJQ.Text = "Woche(n)"
                Case "m"
                    Me.ComboTMWJQ.Text = "Monat(e)"
                Case "j"
                    Me.ComboTMWJQ.Text = "Jahr(e)"
                Case "q"
                    Me.ComboTMWJQ.Text = "Quartal(e)"
            End Select
        Catch ex As Exception
            ' Reached when tempLVIndex has no row, for example in an empty list. The combo is left
            ' unchanged.
            Me.txt_ItemBez.Text = ""
            Me.txt_TWMJ_Wert.Text = ""
        End Try
        ' Baseline so that ll_Schliessen sees no patient change until GetPatient picks another.
        MyPatTemp = MyPat

    End Sub

    Private Sub ll_Patient_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Patient.LinkClicked
        Me.GetPatient()
    End Sub

    Private Sub ll_Schliessen_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Schliessen.LinkClicked
        Dim changesOccured As Boolean = False
        ' The dirty check looks at patient, recall name, and the selected step's name and value.
        ' It uses SelectedItems(0), not tempLVIndex. With nothing selected, or a non-numeric
        ' value, the throw skips the remaining step checks.
        If (Not (MyPatTemp Is Nothing)) AndAlso Not (MyPatTemp.getPatientennummer = MyPat.getPatientennummer) Then
            changesOccured = True
        End If
        If Not Me.txt_RecallBez.Text = Me.Recall.Bez Then
            changesOccured = True
        End If
        Try
            Dim myitem As ClassRecallItem = CType(lv_RecallItems.SelectedItems(0).Tag, ClassRecallItem)
            If Not myitem.Bez = Me.txt_ItemBez.Text Then
                changesOccured = True
            End If
            If myitem.TWMQJ_Wert <> CDbl(Me.txt_TWMJ_Wert.Text) Then
                changesOccured = True
            End If
        Catch ex As Exception
        End Try

        If changesOccured Then
            ' No is the default. ControlRefresh is set even when the user stays in the panel.
            If MessageBox.Show("Geänderten Daten wurden noch nicht gespeichert, wollen Sie trotzdem schliessen ohne zu speichern?", "Achtung", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Me.panel_Edit.Visible = False
            End If
        Else
            Me.panel_Edit.Visible = False
        End If

        Me.ControlRefresh = True
    End Sub

    Private Sub ll_Speichern_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_Speichern.LinkClicked
        Try
            Try
                ' Done rows are refused through their green row colour.
                If Not lv_RecallItems.Items(tempLVIndex).BackColor = ColorG Then
                    Dim myitem As ClassRecallItem = CType(lv_RecallItems.Items(tempLVIndex).Tag, ClassRecallItem)
                    ' A non-numeric value throws here, before the step is changed. The inner catch
                    ' swallows it, and the save below still runs with the step left as it was.
                    Dim newWert As Integer = CInt(Me.txt_TWMJ_Wert.Text)
                    If myitem.id = ItemID Then
                        ' The tracked step's due date goes through CalculateDateFromRecallEntry
                        ' twice. The first call uses the old value and unit with True, and the
                        ' second, after the change, uses the new ones with False. Keep the old and
                        ' new interval on their matching sides.
                        myitem.DatRecall = CalculateDateFromRecallEntry(myitem.DatRecall, myitem.TWMQJ_Wert, myitem.TWMQJ, True)
                    End If
                    myitem.Bez = Me.txt_ItemBez.Text
                    myitem.TWMQJ_Wert = newWert
                    Select Case Me.ComboTMWJQ.Text
                        Case "Tag(e)"
                            myitem.TWMQJ = "t"
                        Case "Woche(n)"
                            myitem.TWMQJ = "w"
                        Case "Monat(e)"
                            myitem.TWMQJ = "m"
                        Case "Jahr(e)"
                            myitem.TWMQJ = "j"
                        Case "Quartal(e)"
                            myitem.TWMQJ = "q"
                    End Select
                    If myitem.id = ItemID Then
                        myitem.DatRecall = CalculateDateFromRecallEntry(myitem.DatRecall, myitem.TWMQJ_Wert, myitem.TWMQJ, False)
                    End If
                    lv_RecallItems.Items(tempLVIndex).Tag = myitem
                Else
                    MessageBox.Show("Bereits erledigte Elemente können nicht geändert werden")
                End If
            Catch ex As Exception

            End Try

            ' MyPatTemp is set when the edit panel opens and replaced by the patient picker.
            ' SaveRecall takes PatID from it. A cancelled pick keeps the current patient.
            If Not MyPatTemp Is Nothing Then
                MyPat = MyPatTemp
            End If
            ' The recall name and patient are saved even when the step edit was refused or failed.
            Recall.Bez = txt_RecallBez.Text
            Call SaveRecall()
            Call SetRecallFormItems()
        Catch ex As Exception
            MessageBox.Show("Fehler...")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the recall as the list shows it: each row's item is copied in row order, so the row
    ''' order becomes the stored order. PatID comes from MyPat.
    ''' </summary>
    Public Sub SaveRecall()

        Dim tmpRecall As New ClassRecall
        Dim myitems() As ClassRecallItem
        Dim i As Integer = 0
        Dim lvitem As ListViewItem
        Dim item As ClassRecallItem

        For Each lvitem In Me.lv_RecallItems.Items
            item = CType(lvitem.Tag, ClassRecallItem)
            ReDim Preserve myitems(i)
            myitems(i) = New ClassRecallItem
            myitems(i).id = item.id
            myitems(i).Bez = item.Bez
            myitems(i).RecallID = item.RecallID
            myitems(i).TWMQJ = item.TWMQJ
            myitems(i).TWMQJ_Wert = item.TWMQJ_Wert
            myitems(i).DatRecall = item.DatRecall
            myitems(i).DatErledigt = item.DatErledigt
            myitems(i).Memo = item.Memo
            i += 1
        Next
        tmpRecall.items = myitems
        tmpRecall.Bez = Me.Recall.Bez
        tmpRecall.id = Me.Recall.id
        tmpRecall.PatID = CInt(Me.MyPat.getPatientennummer)

        ' A timestamp placed in the tracked step's Memo marks it through the write. This timestamp
        ' is stored with the step.
        Dim time As String = DateTime.Now.ToLongDateString & DateTime.Now.ToLongTimeString

        Dim myitem2 As ClassRecallItem
        For Each myitem2 In tmpRecall.items
            If myitem2.id = Me.ItemID Then
                myitem2.Memo = time
                Exit For
            End If
        Next

        Call DBRecall_SetRecall(tmpRecall, tmpRecall.id)
        ' The reload takes the first recall returned. ItemID is re-read from the item carrying the
        ' marker, so it follows the step even if its id changes in the store. Every Memo is then
        ' cleared in memory only.
        Me.Recall = DBRecall_GetRecall(Me.Recall.id)(0)
        For Each myitem2 In Me.Recall.items
            If myitem2.Memo = time Then
                myitem2.Memo = ""
                Me.ItemID = myitem2.id
            End If
            myitem2.Memo = ""
        Next
    End Sub

    ''' <summary>
    ''' Opens the patient picker. A cancelled pick leaves MyPatTemp as Nothing and txt_Pat empty,
    ''' and ll_Speichern then keeps the current patient.
    ''' </summary>
    Private Sub GetPatient()

        txt_Pat.Text = ""

        MyPatTemp = getPatientdata(True)
        If Not MyPatTemp Is Nothing Then
            Try
                txt_Pat.Text = "#" & MyPatTemp.getPatientennummer & ":" & (MyPatTemp.getTitel & " ").Trim & MyPatTemp.getVorname.Trim & " " & MyPatTemp.getNachname.Trim & " (Tel:" & MyPatTemp.getTel.Trim & ")"
            Catch
            End Try
        End If
    End Sub

    Private Sub lv_RecallItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_RecallItems.SelectedIndexChanged
        Try
            ' When the selection is cleared, SelectedIndices is empty and this throws. The catch
            ' keeps the previous index. While the edit panel is open, its fields follow the
            ' selection.
            tempLVIndex = lv_RecallItems.SelectedIndices(0)
            If panel_Edit.Visible Then
                SetSelectedItem()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
