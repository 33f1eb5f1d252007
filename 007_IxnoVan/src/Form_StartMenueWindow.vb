''' <summary>
''' Declares a form with an empty handler for a composite button's item activation.
''' </summary>
Public Class Form_StartMenueWindow

    Private Sub QCompositeButton1_ItemActivated(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeEventArgs)

    End Sub
End Class
