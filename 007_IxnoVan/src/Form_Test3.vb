''' <summary>
''' Creates a Class_FormStyle for this form under the key "TestForm3" at load and keeps it in a
''' field.
''' </summary>
Public Class Form_Test3

    Private MyStyle As Class_FormStyle

    Private Sub Form_Test3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MyStyle = New Class_FormStyle(Me, "TestForm3")

    End Sub
End Class
