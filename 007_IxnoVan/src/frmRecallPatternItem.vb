''' <summary>
''' Lets the user list, add, update and delete recall pattern items and pick one. RefreshListView
''' fills the list from DBRecall_GetRecallPatternItem, and each row's Tag holds its
''' strucRecallPatternItem. Selecting a row copies that item's fields into the edit controls,
''' including txt_id. Save clears txt_id before SaveRecallPatternItem, so the item is written with
''' id -1, while Update keeps the selected id. Apply stores the selected item's id in SubItemID and
''' closes the form, so a caller reads SubItem_ID afterwards and gets -1 when nothing was selected.
''' </summary>
Public Class frmRecallPatternItem
    ''' <summary>
    ''' Stays -1 unless Apply finds a selected row; closing the form any other way leaves it at -1.
    ''' </summary>
    Private SubItemID As Integer = -1
    Private Sub frmRecallPatternItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshListView()
    End Sub

    Private Sub RefreshListView()
        lv_RecalPatterItems.Items.Clear()

        Dim recallPatternItems() As strucRecallPatternItem

        recallPatternItems = DBRecall_GetRecallPatternItem(-1)

        If Not recallPatternItems Is Nothing Then
            Dim lv As ListViewItem

            For Each p As strucRecallPatternItem In recallPatternItems
                lv = New ListViewItem
                ' Builds the row caption: Bez "Kontrolle", Wert 6 and TWMJQ "m" give "Kontrolle (6
                ' m)".
                lv.Text = String.Concat(p.Bez, " (", p.Wert.ToString.Trim, " ", p.TWMJQ.Trim, ")")
                lv.Tag = p
                lv_RecalPatterItems.Items.Add(lv)
            Next
        End If

    End Sub

    Private Sub SaveRecallPatternItem()
        Dim subitem As strucRecallPatternItem
        subitem = New strucRecallPatternItem

        subitem.Bez = txtBezeichnung.Text
        ' Empty or non-numeric text makes CInt throw: a message asks for a valid value and nothing
        ' is saved.
        Try
            subitem.Wert = CInt(txtTWMJQ_Wert.Text)
        Catch ex As Exception
            MessageBox.Show("Es muss ein gültiger Wert eingegeben werden!")
            Return
        End Try
        subitem.Sort = 0

        ' Maps the combo caption to the one-letter unit code also read by
        ' CalculateDateFromRecallEntry; any other text leaves TWMJQ unset.
        Select Case comboTMWJQ.Text
            Case "Tag(e)"
                subitem.TWMJQ = "t"
            Case "Woche(n)"
                subitem.TWMJQ = "w"
            Case "Monat(e)"
                subitem.TWMJQ = "m"
            Case "Jahr(e)"
                subitem.TWMJQ = "j"
            Case "Quartal(e)"
                subitem.TWMJQ = "q"
        End Select

        ' An empty txt_id passes -1, otherwise the id of the row last selected; Val turns
        ' non-numeric text into 0.
        If txt_id.Text <> "" Then
            DBRecall_SetRecallPatternItem(subitem, CInt(Val(txt_id.Text)))
        Else

            DBRecall_SetRecallPatternItem(subitem, -1)
        End If

    End Sub

    Public ReadOnly Property SubItem_ID As Integer
        Get
            Return SubItemID
        End Get
    End Property

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        txt_id.Text = ""
        SaveRecallPatternItem()
        RefreshListView()
    End Sub

    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click
        Dim item As strucRecallPatternItem

        Try
            ' With no selection, SelectedItems(0) throws, which lands in the catch and shows the
            ' message; the list is refreshed either way.
            item = CType(lv_RecalPatterItems.SelectedItems(0).Tag, strucRecallPatternItem)

            DBRecall_DelRecallPatternItem(item.id)
        Catch ex As Exception
            MessageBox.Show("Es muss ein Eintrag gewählt werden!")
        End Try
        RefreshListView()
    End Sub

    Private Sub txt_Update_Click(sender As Object, e As EventArgs) Handles txt_Update.Click
        SaveRecallPatternItem()
        RefreshListView()
    End Sub

    Private Sub lv_RecalPatterItems_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv_RecalPatterItems.SelectedIndexChanged
        Dim item As strucRecallPatternItem

        Try
            item = CType(lv_RecalPatterItems.SelectedItems(0).Tag, strucRecallPatternItem)
            ' Errors here are swallowed, such as when the event fires with no row selected, so the
            ' edit fields just keep their current values.
            txt_id.Text = CStr(item.id)
            txtBezeichnung.Text = item.Bez
            txtTWMJQ_Wert.Text = CStr(item.Wert)

            Select Case item.TWMJQ
                Case "t"
                    comboTMWJQ.Text = "Tag(e)"
                Case "w"
                    comboTMWJQ.Text = "Woche(n)"
                Case "m"
                    comboTMWJQ.Text = "Monat(e)"
                Case "j"
                    comboTMWJQ.Text = "Jahr(e)"
                Case "q"
                    comboTMWJQ.Text = "Quartal(e)"
            End Select

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_Apply_Click(sender As Object, e As EventArgs) Handles btn_Apply.Click
        Dim item As strucRecallPatternItem

        Try
            item = CType(lv_RecalPatterItems.SelectedItems(0).Tag, strucRecallPatternItem)
            SubItemID = item.id

        Catch ex As Exception
            SubItemID = -1
        End Try
        Me.Close()
    End Sub
End Class
