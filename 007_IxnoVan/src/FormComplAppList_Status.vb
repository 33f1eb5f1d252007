' Wait dialog with a progress bar and a rounded, shaped window. Load turns off the cross-thread
' check and applies the round-corner style. The window shape comes from a Region built from a
' GraphicsPath, either once on a background thread started by StartEffekt or as a strip that
' sweeps across the form. ProgressbarValue drives both the bar and its numeric label.
Imports IxnoVan.Class_FormStyle_RoundCorner

Public Class FormComplAppList_Status
    Dim MyStyle As Class_FormStyle_RoundCorner
    Dim worker As System.Threading.Thread

    Private Sub FormComplAppList_Status_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lets the worker threads below assign Region without tripping the cross-thread check.
        Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle_RoundCorner(Me, "Bitte warten...", False, False, False, False)

    End Sub

    Private Sub StartEffekt()

        worker = New System.Threading.Thread(AddressOf thr_DoWork)
        Me.worker.IsBackground = True
        Me.worker.Start()

    End Sub

    ''' <summary>
    ''' Traces the border clockwise from the top-left corner. Each AddArc uses a 20-pixel bounding
    ''' square, so the corners get a 10-pixel radius; for Width 300 the top edge runs from x 20 to
    ''' 280.
    ''' </summary>
    Private Sub thr_DoWork()
        Dim Border As System.Drawing.Drawing2D.GraphicsPath = _
            New System.Drawing.Drawing2D.GraphicsPath()
        Dim X, Y, Radius As Integer
        X = 0 : Y = 0 : Radius = 20
        With Border
            .AddLine(X + Radius, Y, X + Width - Radius, Y)
            .AddArc(X + Width - Radius, Y, Radius, Radius, 270, 90)
            .AddLine(X + Width, Y + Radius, X + Width, Y + Height - Radius)
            .AddArc(X + Width - Radius, Y + Height - Radius, Radius, Radius, 0, 90)
            .AddLine(X + Width - Radius, Y + Height, X + Radius, Y + Height)
            .AddArc(X, Y + Height - Radius, Radius, Radius, 90, 90)
            .AddLine(X, Y + Height - Radius, X, Y + Radius)
            .AddArc(X, Y, Radius, Radius, 180, 90)

            ' A second figure: a 30-pixel circle at x 260 to 290 for Width 300. Under the path's
            ' default alternate fill mode it becomes a hole in the region.
            .AddEllipse(Width - 40, 10, 30, 30)

            .CloseFigure()
            Region = New Region(Border)
        End With
        Border.Dispose()
    End Sub


    Private Sub thr_DoWork1()

        ' Moves a 30-pixel strip right in 10-pixel steps, 5 ms apart; for Width 300, i runs 1, 11,
        ' ... 261, giving 27 frames.
        For i As Integer = 1 To Width - 30 Step 10
            Dim Border As System.Drawing.Drawing2D.GraphicsPath = _
               New System.Drawing.Drawing2D.GraphicsPath()
            With Border
                .AddLine(i, 0, i + 30, 0)
                .AddLine(i + 30, 0, i + 30, Width)
                .AddLine(i + 30, Width, i, Width)
                .CloseFigure()
                Region = New Region(Border)
            End With
            Border.Dispose()
            Threading.Thread.Sleep(5)
        Next

        SolvaNex.FormTools.abrunden(Me, 0, 0, Me.Width, Me.Height, 20)

    End Sub

    Public WriteOnly Property ProgressbarValue() As Integer
        Set(ByVal Value As Integer)
            ' Values above 100 are clamped, so 150 fills the bar and the label reads 100/100.
            If Value > 100 Then
                ProgressBar1.Value = 100
            Else
                ProgressBar1.Value = Value
            End If
            lbl_Status.Text = Math.Round(CDec(ProgressBar1.Value), 2).ToString & "/100"
        End Set
    End Property

    Public Property StatusLabelValue() As String
        Set(ByVal strLabelText As String)

        End Set

        Get
            Return Lbl_Status2.Text
        End Get
    End Property
End Class
