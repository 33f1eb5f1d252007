''' <summary>
''' Edits one text entry and a checkbox flag: the public fields fill the controls on Load and
''' receive the edited values when OK is pressed.
''' </summary>
Public Class frmEingabeBehandlungsdaten
    Public Text As String
    Public EintragInBDat As Boolean
    Private Sub frmEingabeBehandlungsdaten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cbx_EintragInBDat.Checked = EintragInBDat
        Me.txt_BDatEintrag.Text = Text
    End Sub

    Private Sub btn_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ok.Click

        ' The Text field shadows Form.Text, so Me.Text here is that field, and an empty box stores
        ' "Recall Export".
        If Me.txt_BDatEintrag.Text = "" Then
            Me.Text = "Recall Export"
        Else
            Me.Text = Me.txt_BDatEintrag.Text
        End If
        EintragInBDat = Me.cbx_EintragInBDat.Checked
        Me.Close()
    End Sub

End Class
