''' <summary>
''' Dialog for editing the update interval in seconds, held in the shared value aktualisierungswert.
''' On load, the stored value is copied into the numeric field. OK writes the field back as an
''' integer; Cancel closes without touching the value. The caller reads DialogResult to tell the two
''' outcomes apart.
''' </summary>
Public Class FormAktualisierungswert

    Private Sub btn_abbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        ' CInt rounds any fractional field value to the nearest integer, sending halves to the
        ' even neighbour.
        aktualisierungswert = CInt(Me.num_wert.Value)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FormAktualisierungswert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lokalisierung
        setContext()


        ' Setting Value outside Minimum..Maximum would throw, so an out-of-range stored value is
        ' replaced by 60.
        If CDec(aktualisierungswert) < Me.num_wert.Minimum Or CDec(aktualisierungswert) > Me.num_wert.Maximum Then
            Me.num_wert.Value = 60
        Else
            Me.num_wert.Value = CDec(aktualisierungswert)
        End If
        Me.lbl_grenzen.Text = "(" & CStr(Me.num_wert.Minimum) & " - " & CStr(Me.num_wert.Maximum) & ")"
    End Sub

#Region "Kontext"
    '############################################################################
    '#### Kontext ###############################################################
    '############################################################################
    Private Sub setContext()
        Me.Text = i18n("Updatetime")
        Me.btn_abbrechen.Text = i18n("Cancel")
        Me.btn_ok.Text = i18n("OK")
        Me.lbl_intervall.Text = i18n("updatetime in seconds")
    End Sub
#End Region

End Class
