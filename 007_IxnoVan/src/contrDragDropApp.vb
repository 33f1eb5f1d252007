''' <summary>
''' Copies TerminText into the label once on load, so assign it beforehand.
''' </summary>
Public Class contrDragDropApp
    Public TerminText As String = ""

    Private Sub contrDragDropApp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.lbl_Termintext.Text = TerminText
    End Sub
End Class
