''' <summary>
''' Shows a resource's appointments as a row of day grids, one contrTerminGrid per day, added to the
''' flow panel flow_Kalender. The caller sets MyRessource, MyUser, optionally MyStartDatum and
''' MyTageAnzeigen, and the public Grid_ holiday fields before the form loads. On load and on every
''' click of ll_AddItems, AddItems appends TageAnzeigen more days. It continues from the shared
''' StartDatum field, which each call moves forward. A separator grid follows every Sunday so that
''' calendar weeks stand apart.
''' </summary>
Public Class FormWochenanzeige
    Private Ressource As ClassRessource
    ''' <summary>
    ''' Holds the date of the next grid to be created, because AddItems moves it forward one day per
    ''' grid. It is snapped to Monday only when set through MyStartDatum, so the default starts on
    ''' today's weekday.
    ''' </summary>
    Private StartDatum As Date = Date.Now
    Private TageAnzeigen As Integer = 7
    Private User As ClassUser
    ''' <summary>
    ''' These Grid_ values are assigned to each grid when AddItems creates it, so changing them
    ''' later affects only grids added afterwards.
    ''' </summary>
    Public Grid_FeiertageAnzeigen As Boolean
    Public Grid_HintergrundDeaktivieren As Boolean
    Public Grid_AktuellesFeiertagsJahr As Integer
    Public Grid_ErlaubteFeiertageDesJahres() As TypeFeiertag
    Public Grid_FeiertagsTerminStartUhr As Integer
    Public Grid_FeiertagsTerminEndeUhr As Integer
    Public Grid_AlleFeiertage() As TypeFeiertag
    Public Grid_ErlaubteFeiertage_str As String
    ''' <summary>
    ''' Ressource must be set through MyRessource before the form is shown, because getName is
    ''' called on it here.
    ''' </summary>
    Private Sub FormWochenanzeige_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = Me.Text & ": " & Ressource.getName
        Call AddItems()
    End Sub
    ''' <summary>
    ''' Adds TageAnzeigen day grids starting at StartDatum. Example: with 7 days from a Monday it
    ''' adds Monday to Sunday and a separator after Sunday, and the next call starts on the
    ''' following Monday. A value of 0 or less adds nothing.
    ''' </summary>
    Private Sub AddItems()
        Dim AktionsKontrolle As contrTerminGrid
        Dim Tageszaehler As Integer
        For Tageszaehler = 1 To TageAnzeigen
            AktionsKontrolle = New contrTerminGrid
            AktionsKontrolle.ControlRessource = Ressource
            AktionsKontrolle.ControlStartDatum = StartDatum
            ' StartDatum is moved forward here, so repeated calls continue the sequence instead of
            ' repeating the same days.
            StartDatum = StartDatum.AddDays(1)
            AktionsKontrolle.Width = 100
            AktionsKontrolle.Height = 1024
            AktionsKontrolle.ControlMyUser = User
            AktionsKontrolle.Grid_AktuellesFeiertagsJahr = Grid_AktuellesFeiertagsJahr
            AktionsKontrolle.Grid_ErlaubteFeiertageDesJahres = Grid_ErlaubteFeiertageDesJahres
            AktionsKontrolle.Grid_FeiertageAnzeigen = Grid_FeiertageAnzeigen
            AktionsKontrolle.Grid_HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
            AktionsKontrolle.Grid_FeiertagsTerminStartUhr = Grid_FeiertagsTerminStartUhr
            AktionsKontrolle.Grid_FeiertagsTerminEndeUhr = Grid_FeiertagsTerminEndeUhr
            AktionsKontrolle.Grid_AlleFeiertage = Grid_AlleFeiertage
            AktionsKontrolle.Grid_ErlaubteFeiertage_str = Grid_ErlaubteFeiertage_str
            Me.flow_Kalender.Controls.Add(AktionsKontrolle)
            'Separator einfügen, um nur eine Kalenderwoche nach der anderen anzeigen
            If AktionsKontrolle.ControlStartDatum.DayOfWeek = DayOfWeek.Sunday Then
                Dim SeparatorControl As contrTerminGrid
                SeparatorControl = New contrTerminGrid
                SeparatorControl.Height = 1024
                SeparatorControl.ControlIsSeparator = True
                SeparatorControl.Margin = New System.Windows.Forms.Padding(3)
                Me.flow_Kalender.Controls.Add(SeparatorControl)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns the Monday of the week containing Datum, treating Sunday as the last day. Example: a
    ''' Thursday gives the date three days earlier, and a Sunday gives the date six days earlier.
    ''' </summary>
    Private Function SetWeekBeginn(ByVal Datum As Date) As Date
        Select Case Datum.DayOfWeek
            Case DayOfWeek.Monday
                Return Datum
            Case DayOfWeek.Tuesday
                Return Datum.AddDays(-1)
            Case DayOfWeek.Wednesday
                Return Datum.AddDays(-2)
            Case DayOfWeek.Thursday
                Return Datum.AddDays(-3)
            Case DayOfWeek.Friday
                Return Datum.AddDays(-4)
            Case DayOfWeek.Saturday
                Return Datum.AddDays(-5)
            Case DayOfWeek.Sunday
                Return Datum.AddDays(-6)
        End Select
        Return Datum
    End Function
    Private Sub ll_AddItems_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_AddItems.LinkClicked
        Call AddItems()
    End Sub
    Private Sub ll_close_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_close.LinkClicked
        Me.Close()
    End Sub
    Public Property MyUser() As ClassUser
        Get
            Return User
        End Get
        Set(ByVal value As ClassUser)
            User = value
        End Set
    End Property
    Public Property MyTageAnzeigen() As Integer
        Get
            Return TageAnzeigen
        End Get
        Set(ByVal value As Integer)
            TageAnzeigen = value
        End Set
    End Property
    Public Property MyStartDatum() As Date
        Get
            Return StartDatum
        End Get
        Set(ByVal value As Date)
            ' Snaps the value to that week's Monday, so the first grid, and with 7 days the
            ' separator, line up with calendar weeks.
            StartDatum = SetWeekBeginn(value)
        End Set
    End Property
    Public Property MyRessource() As ClassRessource
        Get
            Return Ressource
        End Get
        Set(ByVal value As ClassRessource)
            Ressource = value
        End Set
    End Property
    ''' <summary>
    ''' Focus is given back to the flow panel on every timer tick, which keeps it receiving scroll
    ''' input.
    ''' </summary>
    Private Sub timer_Flow_Act_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer_Flow_Act.Tick
        Me.flow_Kalender.Focus()
    End Sub
End Class
