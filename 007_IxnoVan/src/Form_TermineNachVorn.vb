''' <summary>
''' Moves every appointment in a fixed date window forward or back by whole weeks. Each button
''' parses the week count from the text box, does nothing if it is not an integer, and calls the
''' shift routine with a direction flag. The routine loads the appointments, moves each start and
''' end, writes each back and updates the progress bar.
''' </summary>
Public Class Form_TermineNachVorn

    Private Sub btn_vor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_vor.Click

        Dim Wochen As Integer
        If Not Integer.TryParse(txt_Wochen.Text, Wochen) Then Return
        Call DevDB_AlleTermineVerschieben(Wochen, True)

    End Sub

    Private Sub btn_zurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_zurück.Click

        Dim Wochen As Integer
        If Not Integer.TryParse(txt_Wochen.Text, Wochen) Then Return
        Call DevDB_AlleTermineVerschieben(Wochen, False)

    End Sub

    Private Function DevDB_AlleTermineVerschieben(ByVal Wochen As Integer, Optional ByVal Vor As Boolean = True) As Boolean

        ' Backward shifts become negative, so 2 weeks back moves dates by -14 days.
        If Vor = False Then Wochen = Wochen * -1

        Try
            ' Only appointments inside this fixed interval are loaded and moved.
            Dim InterValDatumVon As New Date(2000, 1, 1)
            Dim InterValDatumBis As New Date(2010, 12, 31)

            Dim MyItem As ClassTerminCollection = DBGetTermineZuDatumsintervall(InterValDatumVon, InterValDatumBis)


            For i = 0 To MyItem.Count - 1
                MyItem.Item(i).setDatumVon(MyItem.Item(i).getDatumVon.AddDays(Wochen * 7))
                MyItem.Item(i).setDatumBis(MyItem.Item(i).getDatumBis.AddDays(Wochen * 7))

                ' A failed save shows a message, but the loop keeps going.
                If DBSetTermin(MyItem.Item(i), False) = False Then MessageBox.Show("Fehler")
                ' With 5 items, i=2 gives 100/4*2 = 50, and the last item reaches 100; a single
                ' item is set straight to 100, avoiding division by zero.
                ProgressBar1.Value = If(MyItem.Count > 1, 100 / (MyItem.Count - 1) * i, 100)
            Next
            ProgressBar1.Value = 0
        Catch ex As Exception
            ProgressBar1.Value = 0
            MessageBox.Show("Fehler: " & ex.Message)

        End Try

    End Function

End Class
