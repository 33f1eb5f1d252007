''' <summary>
''' A turning circle of dots that shows work in progress while the control is visible.
''' </summary>
Public Class ucWaitCircle
    Inherits System.Windows.Forms.UserControl

    Private Const Punkte As Integer = 8
    Private Schritt As Integer = 0
    Private WithEvents Timer_Drehen As New System.Windows.Forms.Timer

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        Me.Size = New Size(30, 30)
        ' The timer runs all the time; callers switch Visible, also from worker threads.
        Timer_Drehen.Interval = 100
        Timer_Drehen.Enabled = True
    End Sub

    Private Sub Timer_Drehen_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Drehen.Tick
        If Me.Visible Then
            Schritt = (Schritt + 1) Mod Punkte
            Me.Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Dim d As Single = Math.Min(Width, Height) / 5.0F
        Dim r As Single = Math.Min(Width, Height) / 2.0F - d / 2.0F - 1
        For i As Integer = 0 To Punkte - 1
            Dim winkel As Double = 2 * Math.PI * i / Punkte
            ' The dot at Schritt is darkest, those behind it fade.
            Dim alpha As Integer = 255 - ((Schritt - i + Punkte) Mod Punkte) * (200 \ Punkte)
            Using b As New SolidBrush(Color.FromArgb(alpha, ForeColor))
                e.Graphics.FillEllipse(b, CSng(Width / 2 + r * Math.Cos(winkel) - d / 2), CSng(Height / 2 + r * Math.Sin(winkel) - d / 2), d, d)
            End Using
        Next
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Timer_Drehen.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
