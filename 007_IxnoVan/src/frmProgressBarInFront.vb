''' <summary>
''' Shows a progress bar with a wait label while other work runs. Callers set MaxValue, then assign
''' Counter values, which become a percentage of MaxValue; if that fails, the bar switches to
''' marquee style.
''' </summary>
Public Class frmProgressBarInFront


    Dim iMaxValue As Object, iCounter As Integer

    Private Sub frmProgressBarInFront_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SetProgressBarValue(ByVal Counter As Integer)
        Try
            ' Counter 25 with MaxValue 50 gives 50. A zero or unset MaxValue, or a result outside
            ' the bar's range, throws and leads to the marquee fallback.
            ProgressBar.Value = ((Counter * 100) / iMaxValue)
        Catch ex As Exception
            ProgressBar.Style = ProgressBarStyle.Marquee
        End Try
    End Sub
    Public Sub CloseForm()

        ' Retries Close up to 1001 times and leaves at the first call that does not throw.
        For x = 0 To 1000
            Try
                Me.Close()
                Exit Sub

            Catch ex As Exception

            End Try
        Next
        Me.Close()
    End Sub

    Public Property SetProgressBarStyle() As ProgressBarStyle
        Get
            SetProgressBarStyle = Me.ProgressBar.Style
        End Get
        Set(ByVal value As ProgressBarStyle)
            Me.ProgressBar.Style = value
        End Set
    End Property
    Public Property SetWaitText() As String
        Get
            SetWaitText = lbl_Text.Text
        End Get
        Set(ByVal value As String)
            lbl_Text.Text = value
        End Set
    End Property
    Public Property MaxValue() As Integer
        Get
            MaxValue = iMaxValue
        End Get
        Set(ByVal value As Integer)
            iMaxValue = value
        End Set
    End Property
    ''' <summary>
    ''' Each assignment redraws the bar at once.
    ''' </summary>
    Public WriteOnly Property Counter() As Integer

        Set(ByVal value As Integer)
            SetProgressBarValue(value)
        End Set
    End Property
End Class
