''' <summary>
''' Form that builds a new recall for a patient from saved recall patterns. On load it fills a tree
''' with the patterns and their items, then fetches the current patient. Double-clicking a tree node
''' copies either a whole pattern's items or a single item into the list, where items can be edited
''' or deleted. Every change to the list or the start date reruns the date chain, in which each
''' item's date is computed from the previous item's date, starting at the start date. OK rebuilds
''' that same chain into a ClassRecall and closes the form only if saving succeeds.
''' </summary>
Public Class frmNewRecall
    Public myPatient As ClassPPPatient
    Public isEditMode As Boolean = False
    ''' <summary>
    ''' Built by btn_ok_Click just before saving; it still holds the built recall if saving fails
    ''' and the form stays open.
    ''' </summary>
    Public Recall As ClassRecall

    Dim MyStyle As Class_FormStyle_RoundCorner

    Public Sub New()
        InitializeComponent()
        ' The OK handler has no Handles clause, so this is its only wiring; adding Handles as well
        ' would run it twice per click.
        AddHandler btn_ok.Click, AddressOf btn_ok_Click
    End Sub

    Private Sub frmNewRecall_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyStyle = New Class_FormStyle_RoundCorner(Me, "Recall anlegen", True, True, False, False)

        RefreshPatternListview()
        GetPatient()
    End Sub

    Private Sub GetPatient()
        ' Cleared first so that a missing patient or a failing getter leaves no stale data from
        ' the previous patient; an empty ID later becomes PatID 0 through Val.
        txt_PatID.Text = ""
        txt_PatName.Text = ""
        txt_PatTel.Text = ""

        myPatient = getPatientdata(True)

        If myPatient IsNot Nothing Then
            ' If a getter throws, fields already set stay set: a failing getTel leaves the ID
            ' filled but the name and phone empty.
            Try
                txt_PatID.Text = myPatient.getPatientennummer
                ' Trimming the title together with its trailing space means an empty title adds
                ' nothing before the first name.
                txt_PatName.Text = "#" & myPatient.getPatientennummer & ":" & (myPatient.getTitel & " ").Trim & myPatient.getVorname.Trim & " " & myPatient.getNachname.Trim & " (Tel:" & myPatient.getTel.Trim & ")"
                txt_PatTel.Text = myPatient.getTel.Trim
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub RefreshPatternListview()
        Try

            tv_RecallPattern.Nodes.Clear()

            ' A fixed first root node holds a one-day item "< neu > (1 t)", so double-clicking it
            ' adds a single one-day step.
            Dim NewNode As New TreeNode
            Dim myRecallItem As Modul_Defs.strucRecallPatternItem = New strucRecallPatternItem
            myRecallItem.Bez = "< neu >"
            myRecallItem.Wert = 1
            myRecallItem.TWMJQ = "t"

            NewNode.Text = myRecallItem.Bez & " (" & myRecallItem.Wert.ToString.Trim & " " & myRecallItem.TWMJQ.Trim & ")"
            NewNode.Tag = myRecallItem
            tv_RecallPattern.Nodes.Add(NewNode)

            ' loadPattern 
            For Each pItem As Modul_Defs.strucRecallPattern In ModuleDatenbank.DBRecall_GetRecallPattern(-1)
                ' Each pattern has its own Try, so a pattern that fails to build is skipped while
                ' the others still load.
                Try

                    ' prep
                    Dim MyPatternNode As New TreeNode
                    MyPatternNode.Text = pItem.Bez
                    ' Pattern nodes carry the pattern struct and item nodes carry the item struct;
                    ' the double-click handler tells them apart by this tag's type.
                    MyPatternNode.Tag = pItem

                    For Each RI As Modul_Defs.strucRecallPatternItem In pItem.Items
                        NewNode = New TreeNode
                        NewNode.Text = RI.Bez & " (" & RI.Wert.ToString.Trim & " " & RI.TWMJQ.Trim & ")"
                        NewNode.Tag = RI
                        MyPatternNode.Nodes.Add(NewNode)
                    Next

                    tv_RecallPattern.Nodes.Add(MyPatternNode)

                Catch ex As Exception

                End Try
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Dates are cumulative: each result of CalculateDateFromRecallEntry becomes the base for the
    ''' next item. Reordering or deleting an item therefore shifts every later date.
    ''' </summary>
    Private Sub CalculateAllRecallItems()
        Dim myDate As Date
        Dim ri As Modul_Defs.strucRecallPatternItem


        myDate = dtp_StartDate.Value
        For i As Integer = 0 To lv_RecallItems.Items.Count - 1
            ri = lv_RecallItems.Items(i).Tag

            myDate = CalculateDateFromRecallEntry(myDate, ri.Wert, ri.TWMJQ, False)

            ' Only the text is rebuilt from the struct in the Tag, so repeated calls replace the
            ' date suffix instead of stacking it.
            lv_RecallItems.Items(i).Text = ri.Bez & " (" & ri.Wert.ToString.Trim & " " & ri.TWMJQ.Trim & ") - Voraussichtlich am: " & myDate.ToShortDateString
        Next
    End Sub

    Private Sub btn_getPatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_getPatient.Click
        GetPatient()
    End Sub

    Private Sub btn_EditRecallPattern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EditRecallPattern.Click
        ' The tree is reloaded after the dialog closes, so pattern edits made there show up at
        ' once.
        Using myForm As New frmEditRecallPattern
            myForm.ShowDialog()
        End Using

        RefreshPatternListview()
    End Sub

    Private Sub tv_RecallPattern_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tv_RecallPattern.DoubleClick
        Dim SelNode As TreeNode
        Dim RecallPattern As New Modul_Defs.strucRecallPattern
        Dim RecallPatternItem As New Modul_Defs.strucRecallPatternItem

        Try
            Dim tv As TreeView = DirectCast(sender, TreeView)
            SelNode = tv.SelectedNode

            ' Types are compared by their name strings; the two empty structs declared above serve
            ' here only to supply those names.
            Select Case SelNode.Tag.GetType.ToString
                Case RecallPattern.GetType.ToString
                    ' ganzes Pattern wurde geklickt!
                    RecallPattern = CType(SelNode.Tag, strucRecallPattern)

                    ' evt. Abfrage, ob die vorhandenen Einträge weg sollen...
                    If txt_Bez.Text.Length > 0 Then
                        Select Case MessageBox.Show( _
                            "Die Bezeichnung für den Recall wurde schon vergeben, soll:" & vbCrLf & vbCrLf & _
                            "Ja        : die Bezeichnung überschrieben werden (Alle Einträge werden gelöscht)?" & vbCrLf & _
                            "Nein      : der Text soll angehängt werden (Die Einträge werden angehängt)?" & vbCrLf & _
                            "Abbrechen : die Bezeichnung nicht geändert werden (Die Einträge werden angehängt)?", _
                            "Recall", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, _
                            MessageBoxOptions.ServiceNotification)

                            Case Windows.Forms.DialogResult.Yes
                                ' überschreiben
                                txt_Bez.Text = RecallPattern.Bez
                                ' Only Yes clears the list; with No or Cancel the pattern's items
                                ' are appended after the existing entries.
                                lv_RecallItems.Items.Clear()
                            Case Windows.Forms.DialogResult.No
                                ' anhängen
                                txt_Bez.Text &= " " & RecallPattern.Bez
                            Case Windows.Forms.DialogResult.Cancel
                                ' abbrechen - bez wird nicht geändert
                        End Select

                    Else
                        ' kein Pattern und keine Bez, Text übernehmen
                        txt_Bez.Text = RecallPattern.Bez
                    End If


                    For Each RPI As Modul_Defs.strucRecallPatternItem In RecallPattern.Items
                        Dim newLVI As New ListViewItem
                        newLVI.Text = RPI.Bez & " (" & RPI.Wert.ToString.Trim & " " & RPI.TWMJQ.Trim & ")"
                        newLVI.Tag = RPI
                        lv_RecallItems.Items.Add(newLVI)
                    Next

                Case RecallPatternItem.GetType.ToString
                    ' Patternitem wurde geklickt!
                    RecallPatternItem = CType(SelNode.Tag, strucRecallPatternItem)
                    Dim newLVI As New ListViewItem
                    newLVI.Text = RecallPatternItem.Bez & " (" & RecallPatternItem.Wert.ToString.Trim & " " & RecallPatternItem.TWMJQ.Trim & ")"
                    newLVI.Tag = RecallPatternItem
                    lv_RecallItems.Items.Add(newLVI)
                Case Else
                    ' Reached for a tag of any other type, such as a node whose tag is neither
                    ' struct.
                    MessageBox.Show("Inner::: Was wurde geklickt?" & SelNode.Text)
            End Select

        Catch ex As Exception
            ' A double-click with no selected node fails on the Nothing node and ends here; the
            ' dates are still recalculated below.
            MessageBox.Show("Was wurde geklickt?" & ex.Message)
        End Try

        CalculateAllRecallItems()
    End Sub

    Private Sub lv_RecallItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_RecallItems.KeyDown
        Dim myKeyEvent As KeyEventArgs = e
        Dim lv As ListView
        lv = CType(sender, ListView)

        Select Case myKeyEvent.KeyCode
            Case Windows.Forms.Keys.Delete
                For Each lvi As ListViewItem In lv.SelectedItems
                    lv.Items.RemoveAt(lvi.Index)
                Next
            Case Windows.Forms.Keys.Return
        End Select

        ' Every key press recalculates, not only Delete, so the list text is refreshed after any
        ' key.
        CalculateAllRecallItems()
    End Sub



    Private Sub dtp_StartDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp_StartDate.ValueChanged
        CalculateAllRecallItems()
    End Sub

    Private Sub lv_RecallItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_RecallItems.SelectedIndexChanged
        Dim ri As Modul_Defs.strucRecallPatternItem
        Try

            ' With nothing selected, SelectedItems(0) throws and the Catch clears the editor
            ' fields and disables the update button; the unit combo keeps its last text.
            ri = lv_RecallItems.SelectedItems(0).Tag

            ' The index is kept in a text box because btn_UpdateItem_Click reads it back from
            ' there to find the item to change.
            txt_LVIndex.Text = lv_RecallItems.SelectedItems(0).Index.ToString

            txt_ItemBez.Text = ri.Bez
            txt_ItemWert.Text = ri.Wert

            ' An unknown unit code leaves the combo showing the previous item's unit.
            Select Case ri.TWMJQ
                Case "t"
                    ComboTMWJQ.Text = "Tag(e)"
                Case "w"
                    ComboTMWJQ.Text = "Woche(n)"
                Case "m"
                    ComboTMWJQ.Text = "Monat(e)"
                Case "j"
                    ComboTMWJQ.Text = "Jahr(e)"
                Case "q"
                    ComboTMWJQ.Text = "Quartal(e)"
            End Select

            btn_UpdateItem.Enabled = True

        Catch ex As Exception
            txt_LVIndex.Text = ""
            txt_ItemBez.Text = ""
            txt_ItemWert.Text = ""

            btn_UpdateItem.Enabled = False
        End Try
    End Sub

    Private Sub btn_UpdateItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UpdateItem.Click
        Dim i As Integer
        Dim ri As Modul_Defs.strucRecallPatternItem

        Try
            ' Val turns an empty or non-numeric index into 0, so the first item would be updated.
            i = Val(txt_LVIndex.Text.Trim)
            ' The Tag holds a struct, so ri is a copy; the changes only take effect because the
            ' copy is written back to the Tag below.
            ri = lv_RecallItems.Items(i).Tag
            ri.Bez = txt_ItemBez.Text
            ' Non-numeric text makes the conversion throw, which shows "Fehler..." and leaves the
            ' item unchanged.
            ri.Wert = txt_ItemWert.Text
            ' A combo text outside these five keeps the item's previous unit.
            Select Case ComboTMWJQ.Text
                Case "Tag(e)"
                    ri.TWMJQ = "t"
                Case "Woche(n)"
                    ri.TWMJQ = "w"
                Case "Monat(e)"
                    ri.TWMJQ = "m"
                Case "Jahr(e)"
                    ri.TWMJQ = "j"
                Case "Quartal(e)"
                    ri.TWMJQ = "q"
            End Select

            lv_RecallItems.Items(i).Tag = ri
            CalculateAllRecallItems()
        Catch ex As Exception
            MessageBox.Show("Fehler...")
        End Try
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The date chain is recomputed the same way as in CalculateAllRecallItems, so the stored
        ' dates match the ones shown in the list.
        Dim myDate As Date = dtp_StartDate.Value
        Dim ri As Modul_Defs.strucRecallPatternItem

        ' The recall gets the listed steps with the dates shown in the list, none of them done yet.
        Recall = New ClassRecall
        Recall.PatID = Val(txt_PatID.Text)
        Recall.Bez = txt_Bez.Text
        ' With an empty list this is ReDim to -1, which gives a zero-length array, and the loop
        ' does not run.
        ReDim Recall.items(lv_RecallItems.Items.Count - 1)
        For i As Integer = 0 To lv_RecallItems.Items.Count - 1
            ri = lv_RecallItems.Items(i).Tag
            myDate = CalculateDateFromRecallEntry(myDate, ri.Wert, ri.TWMJQ, False)
            Recall.items(i) = New ClassRecallItem
            ' Sort records the list position, so the order of the steps survives saving.
            Recall.items(i).Sort = i
            Recall.items(i).Bez = ri.Bez
            Recall.items(i).Memo = ""
            Recall.items(i).TWMQJ_Wert = ri.Wert
            Recall.items(i).TWMQJ = ri.TWMJQ
            Recall.items(i).DatRecall = myDate
            Recall.items(i).DatErledigt = New Date(1900, 1, 1)
        Next

        ' On a failed save the form stays open with its entries intact, so the user can retry.
        If DBRecall_SetRecall(Recall) Then Me.Close()
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub frmNewRecall_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The only column follows the list's width, less 5 pixels, so it fills the list after each
        ' resize.
        lv_RecallItems.Columns.Item(0).Width = lv_RecallItems.Width - 5
    End Sub
End Class
