' A test form whose constructor only runs the designer's component setup.
Imports Qios.DevSuite.Components

Public Class Form_Test4


    Public Sub New()
        InitializeComponent()
    End Sub

End Class
