' Edits a recall pattern, which is a name plus an ordered list of items, each holding a label, a
' count and a unit code. When isNew is False, the existing pattern is loaded by RecallPatternID.
' Every list view entry keeps its item structure in Tag, and btn_save builds the pattern's items
' only from those Tags. Items are written to the database one by one as they are added or edited.
' btn_save then writes the whole pattern in list order, passing -1 when isNew and the known id
' otherwise.
Imports System.Windows.Forms

Public Class frmRecallPattern

    ''' <summary>
    ''' Callers set isNew and RecallPatternID before the form loads, because the Load handler is the
    ''' only place that reads them.
    ''' </summary>
    Public isNew As Boolean = True
    Public RecallPatternID As Integer = -1

    ''' <summary>
    ''' Filled on load for an existing pattern; btn_save overwrites its name, sort and items before
    ''' writing.
    ''' </summary>
    Private RecallPattern As strucRecallPattern

    Private Sub frmRecallPattern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not isNew Then
            If RecallPatternID = -1 Then
                MessageBox.Show("Fehler: Es wurde keine Recall Vorlage übergeben")
            Else
                Try
                    ' Only the first returned row is used, and an empty or missing result throws
                    ' into the catch below.
                    RecallPattern = DBRecall_GetRecallPattern(RecallPatternID)(0)
                    txt_Bezeichnung.Text = RecallPattern.Bez

                    Dim lvitem As ListViewItem
                    Dim rpitem As strucRecallPatternItem
                    For Each rpitem In RecallPattern.Items
                        lvitem = New ListViewItem
                        ' Entry text shows label, count and unit code, so three months appears as
                        ' e.g. Kontrolle (3 m).
                        lvitem.Text = rpitem.Bez & " (" & rpitem.Wert.ToString.Trim & " " & rpitem.TWMJQ.Trim & ")"
                        lvitem.Tag = rpitem
                        Me.lv_RecallPatternItems.Items.Add(lvitem)
                    Next


                Catch ex As Exception
                    MessageBox.Show("Fehler: " & ex.Message)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the new id only when inserting. When txt_id holds an id, that item is updated and -1
    ''' is returned. CInt throws on non-numeric count text, and combo text outside the five cases
    ''' leaves the unit code unset.
    ''' </summary>
    Private Function SaveRecallPatternItem() As Integer
        Dim id As Integer = -1

        Dim RPItem As New strucRecallPatternItem
        RPItem.Bez = txtBezeichnung.Text

        RPItem.Wert = CInt(txtTWMJQ_Wert.Text)
        RPItem.Sort = 0
        Select Case ComboTMWJQ.Text
            Case "Tag(e)"
                RPItem.TWMJQ = "t"
            Case "Woche(n)"
                RPItem.TWMJQ = "w"
            Case "Monat(e)"
                RPItem.TWMJQ = "m"
            Case "Jahr(e)"
                RPItem.TWMJQ = "j"
            Case "Quartal(e)"
                RPItem.TWMJQ = "q"
        End Select
        If Not txt_id.Text = "" Then
            DBRecall_SetRecallPatternItem(RPItem, Val(txt_id.Text))
        Else
            id = DBRecall_SetRecallPatternItem(RPItem, -1)
        End If


        Return id
    End Function
    ''' <summary>
    ''' Re-reads every listed item by the id in its Tag, so text and Tag show the stored values
    ''' after an edit.
    ''' </summary>
    Private Sub RefreshRecallItems()
        Dim lvitem As ListViewItem
        Dim rpitem As New strucRecallPatternItem
        Dim id As Integer
        For Each lvitem In Me.lv_RecallPatternItems.Items
            rpitem = CType(lvitem.Tag, strucRecallPatternItem)
            id = rpitem.id
            rpitem = DBRecall_GetRecallPatternItem(id)(0)
            lvitem.Text = rpitem.Bez & " (" & rpitem.Wert.ToString.Trim & " " & rpitem.TWMJQ.Trim & ")"
            lvitem.Tag = rpitem
        Next
    End Sub

    Private Sub btn_SaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveItem.Click
        Try
            SaveRecallPatternItem()
            RefreshRecallItems()
        Catch ex As Exception
            MessageBox.Show("Fehler: " & ex.Message)
        End Try
    End Sub

    Private Sub btn_AddRecallItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AddRecallItem.Click
        ' Clearing txt_id makes SaveRecallPatternItem insert instead of overwriting the selected
        ' item; item saving stays off until the next selection.
        txt_id.Text = ""
        btn_SaveItem.Enabled = False
        Try
            Dim id As Integer = SaveRecallPatternItem()
            Dim rpitems() As strucRecallPatternItem = DBRecall_GetRecallPatternItem(id)


            If Not rpitems Is Nothing Then
                Dim lvitem As New ListViewItem
                lvitem.Text = rpitems(0).Bez & " (" & rpitems(0).Wert.ToString.Trim & " " & rpitems(0).TWMJQ.Trim & ")"
                lvitem.Tag = rpitems(0)
                Me.lv_RecallPatternItems.Items.Add(lvitem)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler: " & ex.Message)
        End Try

    End Sub

    Private Sub btn_addItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_addItem.Click
        Dim frmi As New frmRecallPatternItem
        frmi.ShowDialog()
        ' Only a SubItem_ID other than -1 is fetched from the database and appended to the list.
        If Not frmi.SubItem_ID = -1 Then
            Dim rpitems() As strucRecallPatternItem = DBRecall_GetRecallPatternItem(frmi.SubItem_ID)
            If Not rpitems Is Nothing Then
                Dim lvitem As New ListViewItem
                lvitem.Text = rpitems(0).Bez & " (" & rpitems(0).Wert.ToString.Trim & " " & rpitems(0).TWMJQ.Trim & ")"
                lvitem.Tag = rpitems(0)
                Me.lv_RecallPatternItems.Items.Add(lvitem)
            End If
        End If
    End Sub

    Private Sub btn_delItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delItem.Click
        Try
            ' Removes the entry from the view only, and with no selection the index access throws
            ' and is ignored. The pattern loses the item when btn_save rebuilds Items from the
            ' view.
            Me.lv_RecallPatternItems.Items.RemoveAt(Me.lv_RecallPatternItems.SelectedIndices(0))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Try
            Dim count As Integer = 0
            RecallPattern.Bez = txt_Bezeichnung.Text
            RecallPattern.Sort = 0
            ' Starts Items empty and grows it by one per entry, so saved order matches display
            ' order; three entries give indexes 0 to 2.
            ReDim RecallPattern.Items(-1)
            Dim lvitem As ListViewItem
            For Each lvitem In Me.lv_RecallPatternItems.Items
                ReDim Preserve RecallPattern.Items(count)
                RecallPattern.Items(count) = CType(lvitem.Tag, strucRecallPatternItem)
                count += 1
            Next

            If Me.isNew Then
                DBRecall_SetRecallPattern(RecallPattern, -1)
            Else
                DBRecall_SetRecallPattern(RecallPattern, RecallPatternID)
            End If
            ' Reached only when the database call returned without throwing, so a failed save
            ' keeps the form open.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub


    Private Sub lv_RecallPatternItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_RecallPatternItems.SelectedIndexChanged
        Try
            ' When the selection is cleared, SelectedItems(0) throws, and the catch empties the
            ' editor fields and disables item saving.
            Dim rpitem As strucRecallPatternItem = CType(lv_RecallPatternItems.SelectedItems(0).Tag, strucRecallPatternItem)
            txt_LVIndex.Text = lv_RecallPatternItems.SelectedItems(0).Index.ToString
            txtBezeichnung.Text = rpitem.Bez
            txtTWMJQ_Wert.Text = rpitem.Wert
            txt_id.Text = rpitem.id


            ' Reverses the combo-to-code mapping in SaveRecallPatternItem; an unknown code leaves
            ' the combo text as it was.
            Select Case rpitem.TWMJQ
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

            btn_SaveItem.Enabled = True
        Catch ex As Exception
            txt_LVIndex.Text = ""
            txtBezeichnung.Text = ""
            txtTWMJQ_Wert.Text = ""
            btn_SaveItem.Enabled = False
        End Try
    End Sub
End Class
