''' <summary>
''' Binds whatever DataTable a caller assigns to MyDataTable into the grid at load, so set it before
''' showing.
''' </summary>
Public Class Form_ShowDataTable

    Public MyDataTable As DataTable

    Private Sub Form_ShowDataTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.DataGridView1.DataSource = MyDataTable

    End Sub
End Class
