' Shows the strings held in the public Logs collection in a list box once the form loads, so
' callers fill Logs before showing it.
Imports Qios.DevSuite.Components
Imports Qios.DevSuite.Components.Ribbon

Public Class Form_WebAPPLogList
    Dim MyStyle As Class_FormStyle
    Public Logs As Collection
    Private Sub Form_TestStyle2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MyStyle = New Class_FormStyle(Me, "OnlineSyncLog")
        Try
            ' If Logs is Nothing or holds a non-string item, the exception is caught and ignored,
            ' leaving the list empty or partly filled.
            For Each log As String In Logs
                lbox_Logs.Items.Add(log)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub

End Class
