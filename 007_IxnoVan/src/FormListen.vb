''' <summary>
''' Bearbeitet die Eingabeliste der Termineingabe (FormEingabe, "Eingabeliste bearbeiten").
''' Einträge haben die Form "Text (Dauer)Farbe" und stehen im Abschnitt Eingabeliste (Anzahl,
''' Eintrag1 .. EintragN) der Datei Eingabeliste.ini, lokal im Programmordner oder im Pfad der
''' gemeinsamen Liste (siehe ModuleEingabeliste).
''' </summary>
Public Class FormListen

    ' -1 = keine Farbe
    Private aktFarbe As Integer = -1

    Private Sub FormListen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setContext()
        initEingabeliste(lbx_Liste)
        ZeigeFarbe(-1)
    End Sub

    Private Sub setContext()
        Me.Text = i18n("Inputlist")
        lbl_Text.Text = i18n("Text")
        lbl_Dauer.Text = i18n("Duration (min)")
        btn_Farbe.Text = i18n("Color...")
        btn_KeineFarbe.Text = i18n("No color")
        btn_Neu.Text = i18n("Add")
        btn_Aendern.Text = i18n("Change")
        btn_Loeschen.Text = i18n("Delete")
        btn_Hoch.Text = i18n("Up")
        btn_Runter.Text = i18n("Down")
        btn_ok.Text = i18n("OK")
        btn_abbrechen.Text = i18n("Cancel")
    End Sub

    Private Sub lbx_Liste_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lbx_Liste.DrawItem
        drawEingabelisteItem(sender, e)
    End Sub

    Private Sub lbx_Liste_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbx_Liste.SelectedIndexChanged
        If lbx_Liste.SelectedIndex < 0 Then Exit Sub
        Dim item As ClassEingabelisteItem = CType(lbx_Liste.SelectedItem, ClassEingabelisteItem)
        txt_Text.Text = item.Text
        num_Dauer.Value = Math.Min(num_Dauer.Maximum, Math.Max(0, CDec(Val(item.Dauer))))
        ZeigeFarbe(item.Farbe)
    End Sub

    Private Sub ZeigeFarbe(ByVal Farbe As Integer)
        aktFarbe = Farbe
        If Farbe = -1 Then
            lbl_Farbe.BackColor = SystemColors.Control
        Else
            lbl_Farbe.BackColor = Color.FromArgb(Farbe)
        End If
    End Sub

    Private Sub btn_Farbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Farbe.Click
        If aktFarbe <> -1 Then ColorDialog1.Color = Color.FromArgb(aktFarbe)
        If ColorDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ZeigeFarbe(ColorDialog1.Color.ToArgb)
        End If
    End Sub

    Private Sub btn_KeineFarbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KeineFarbe.Click
        ZeigeFarbe(-1)
    End Sub

    Private Function NeuerEintrag() As ClassEingabelisteItem
        Dim item As New ClassEingabelisteItem
        item.Text = txt_Text.Text.Trim
        item.Dauer = CStr(CInt(num_Dauer.Value))
        item.Farbe = aktFarbe
        Return item
    End Function

    Private Sub btn_Neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Neu.Click
        If txt_Text.Text.Trim = "" Then Exit Sub
        lbx_Liste.SelectedIndex = lbx_Liste.Items.Add(NeuerEintrag())
    End Sub

    Private Sub btn_Aendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Aendern.Click
        If lbx_Liste.SelectedIndex < 0 Or txt_Text.Text.Trim = "" Then Exit Sub
        lbx_Liste.Items(lbx_Liste.SelectedIndex) = NeuerEintrag()
    End Sub

    Private Sub btn_Loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Loeschen.Click
        If lbx_Liste.SelectedIndex < 0 Then Exit Sub
        lbx_Liste.Items.RemoveAt(lbx_Liste.SelectedIndex)
    End Sub

    Private Sub btn_Hoch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Hoch.Click
        Verschieben(-1)
    End Sub

    Private Sub btn_Runter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Runter.Click
        Verschieben(1)
    End Sub

    Private Sub Verschieben(ByVal Richtung As Integer)
        Dim i As Integer = lbx_Liste.SelectedIndex
        If i < 0 OrElse i + Richtung < 0 OrElse i + Richtung >= lbx_Liste.Items.Count Then Exit Sub
        Dim item As Object = lbx_Liste.Items(i)
        lbx_Liste.Items.RemoveAt(i)
        lbx_Liste.Items.Insert(i + Richtung, item)
        lbx_Liste.SelectedIndex = i + Richtung
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Dim dateipfad As String
        ' Gespeichert wird dort, wo initEingabeliste zuerst sucht.
        If lokaleEingabeliste Then
            dateipfad = getAppPath() & "Eingabeliste.ini"
        Else
            dateipfad = getListPath() & "Eingabeliste.ini"
        End If

        setSetting(dateipfad, "Eingabeliste", "Anzahl", CStr(lbx_Liste.Items.Count))
        For i As Integer = 0 To lbx_Liste.Items.Count - 1
            Dim item As ClassEingabelisteItem = CType(lbx_Liste.Items(i), ClassEingabelisteItem)
            ' "Text (Dauer)Farbe", wie initEingabezeile es liest
            setSetting(dateipfad, "Eingabeliste", "Eintrag" & CStr(i + 1), item.ToString() & CStr(item.Farbe))
        Next

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
