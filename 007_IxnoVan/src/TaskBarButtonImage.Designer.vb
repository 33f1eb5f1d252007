Option Strict On

Partial Class TaskBarButton
    Inherits Text3D

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Name = "TaskBarButton"
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
