''' <summary>
''' Controls and layout come from InitializeComponent in the designer part of this class.
''' </summary>
Public Class FormEinverständniserklärung

    Private Sub FormEinverständniserklärung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
