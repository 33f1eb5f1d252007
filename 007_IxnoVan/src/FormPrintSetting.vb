''' <summary>
''' Dialog for picking a print date range for one resource. The caller fills DatumVon, DatumBis and
''' Ressource before showing it. On OK, the pickers' values are written back into those fields for
''' the caller to read. On Cancel, the fields keep the values they came in with.
''' </summary>
Public Class FormPrintSetting
    Public DatumVon As DateTime
    Public DatumBis As DateTime
    Public Ressource As String

    Private Sub FormPrintSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.dtpVon.Value = Me.DatumVon
        Me.dtpBis.Value = Me.DatumBis

        Me.lbl_Ressource.Text = Me.Ressource
    End Sub

    Private Sub btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK.Click
        Me.DatumVon = Me.dtpVon.Value
        Me.DatumBis = Me.dtpBis.Value
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
