''' <summary>
''' Shows a translated two-part wait message, set in its labels on load.
''' </summary>
Public Class Form_BitteWarten

    Private Sub Form_BitteWarten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = i18n("Please")
        Label2.Text = i18n("wait...")
    End Sub
End Class
