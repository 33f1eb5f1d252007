''' <summary>
''' On load, builds a Class_FormStyle for this form with "TestForm" and keeps it in MyStyle for the
''' form's lifetime.
''' </summary>
Public Class Form_TestStyle2

    Private MyStyle As Class_FormStyle

    Private Sub Form_TestStyle2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MyStyle = New Class_FormStyle(Me, "TestForm")
    End Sub
End Class
