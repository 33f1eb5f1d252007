''' <summary>
''' Shows one appointment's text, start and end in a small popup that fades itself out and closes.
''' The caller sets the Termin properties and the font before showing the form, because Load copies
''' them onto the labels, the back colour and the position only once. A timer lowers c_opacity by
''' one on each tick and turns it into the form's Opacity. Mouse moves over the inner area set wait,
''' which pauses the fade until the cursor leaves the form's bounds.
''' </summary>
Public Class FormPreviewAppointment

#Region " W I N D O W S   F O R M S   S T U F F "
    Sub New()

        ' Dieser Aufruf ist erforderlich für den Windows Form-Designer.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub
#End Region

#Region " P R O P E R T I E S "
#Region " V A R I A B L E S "
    Private c_Tv As DateTime
    Private c_Tb As DateTime
    Private c_txt As String
    Private c_col As Color
    ''' <summary>
    ''' The fade counts down from 140 to 0, one step per tick. Opacity is clamped to 1, so values
    ''' above 100 still show solid: ticks 1 to 40 keep the form opaque, and the real fade runs over
    ''' the last 100 ticks.
    ''' </summary>
    Private c_opacity As Integer = 140
    Private c_loc As Point
    ''' <summary>
    ''' Set by MouseMove and cleared by Timer1_Tick once the cursor is outside Bounds. While it is
    ''' true, the countdown stands still.
    ''' </summary>
    Private wait As Boolean = False
#End Region
#Region " P U B L I C "
    Public Property FontApp() As Font
        Get
            Return C_Font
        End Get
        Set(ByVal Value As Font)
            C_Font = Value
        End Set
    End Property

    Public Property TerminLocation() As Point
        Get
            Return c_loc
        End Get
        Set(ByVal Value As Point)
            c_loc = Value
        End Set
    End Property

    Public Property TerminVon() As DateTime
        Get
            Return c_Tv
        End Get
        Set(ByVal Value As DateTime)
            c_Tv = Value
        End Set
    End Property

    Public Property TerminBis() As DateTime
        Get
            Return c_Tb
        End Get
        Set(ByVal Value As DateTime)
            c_Tb = Value
        End Set
    End Property

    Public Property TerminText() As String
        Get
            Return c_txt
        End Get
        Set(ByVal Value As String)
            c_txt = Value
        End Set
    End Property

    Public Property TerminFarbe() As Color
        Get
            Return c_col
        End Get
        Set(ByVal Value As Color)
            c_col = Value
        End Set
    End Property

    Public C_Font As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Pixel)
#End Region
#End Region

#Region " F O R M "
    Private Sub FormPreviewAppointment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Me.c_col
        Me.lbl_Text.Text = Me.c_txt
        Me.lbl_Text.Font = Me.C_Font
        Me.lbl_Tv.Text = Me.c_Tv.ToShortDateString & " - " & Me.c_Tv.ToShortTimeString
        Me.lbl_Tb.Text = Me.c_Tb.ToShortDateString & " - " & Me.c_Tb.ToShortTimeString

        ' The given point becomes the popup's top-right corner. Example: X = 500 with Width = 200
        ' puts the left edge at 300.
        Me.Location = New Point(Me.c_loc.X - Me.Width, Me.c_loc.Y)

        Me.Timer1.Enabled = True
        Me.Opacity = 1

        ' Keeps the popup from starting off the left or top of the screen when the anchor lies too
        ' close to that edge.
        If Me.Location.X < 0 Then Me.Location = New Point(0, Me.Location.Y)
        If Me.Location.Y < 0 Then Me.Location = New Point(Me.Location.X, 0)

    End Sub

    Private Sub FormPreviewAppointment_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

#End Region

#Region " T I M E R "
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.wait = True Then
            ' MousePosition and Bounds both use screen coordinates here, so this test holds while
            ' the cursor is anywhere over the form, including its border strip.
            If Me.Bounds.Contains(Control.MousePosition) Then Exit Sub
            Me.wait = False
        End If
        Me.c_opacity -= 1

        ' c_opacity is never reset, so hovering only pauses the fade and does not restart it.
        If Me.c_opacity = 0 Then
            Me.Close()

        Else

            Me.Opacity = Me.c_opacity / 100

        End If

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub FormPreviewAppointment_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
    End Sub

    Private Sub FormPreviewAppointment_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        With e

            ' Only points more than 4 pixels inside every edge count as hovering. Moving within
            ' the outer strip clears wait.
            If .X > 4 And .X < Me.Width - 4 And .Y > 4 And .Y < Me.Height - 4 Then
                Me.wait = True
                Me.Timer1.Enabled = True
                ' A value of 100 is clamped to full opacity. c_opacity keeps its value, so the
                ' first tick after wait clears returns the form to its faded level.
                Me.Opacity = 100
            Else
                Me.Timer1.Enabled = True
                Me.wait = False
            End If
        End With

    End Sub

#End Region


End Class
