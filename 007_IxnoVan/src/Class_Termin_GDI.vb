''' <summary>
''' Holds the display data for one entry (text, colour, font, dates, flags, an ID, a column value
''' and a caller-supplied object) and paints it with GDI+. A caller sets PositionStart and
''' PositionEnde, then calls Draw with a Graphics to fill a rectangle in the Farbe colour and write
''' the text over it in black. The drawn rectangle is always Breite by Hoehe (30 by 70) from
''' PositionStart. IsClicked instead tests the area between PositionStart and PositionEnde, so the
''' clickable area matches the drawn area only when the caller sets PositionEnde to PositionStart
''' plus 30 by 70. The dates, flags, ID, column value and tag are only stored and returned here.
''' </summary>
Public Class Class_Termin_GDI

    Private colorValue As Color = Color.Red
    ''' <summary>
    ''' The size is given in pixels through GraphicsUnit.Pixel, so the text height does not change
    ''' with the DPI setting.
    ''' </summary>
    Private TerminFont As Font = New Font("Tahoma", 8, FontStyle.Regular, GraphicsUnit.Pixel)               'Schriftart
    Private TerminText As String            'Titel für die 
    ''' <summary>
    ''' There are no setters for Width and Height, so every instance draws at this fixed size.
    ''' </summary>
    Private Width As Integer = 30           'BreiteBreite
    Private Height As Integer = 70          'Hoehe

    Private LocationStart As System.Drawing.Point       'Location
    ''' <summary>
    ''' Only IsClicked reads this point. While it stays at its default (0,0) and the start point is
    ''' positive, no click can hit.
    ''' </summary>
    Private LocationEnde As System.Drawing.Point       'Location


    Private TerminStartDatum As Date
    Private TerminEndeDatum As Date
    ''' <summary>
    ''' Both flags start as True until a caller changes them.
    ''' </summary>
    Private Erledigt As Boolean = True
    Private Privat As Boolean = True
    Private ThisTAG As Object
    Private Termin_ID As Integer
    Private C_PosSpalte As Integer = 0

    Public Property PosSpalte() As Integer
        Get
            Return C_PosSpalte
        End Get
        Set(ByVal Value As Integer)
            C_PosSpalte = Value
        End Set
    End Property

    Public Property TerminID() As Integer
        Get
            Return Termin_ID
        End Get
        Set(ByVal Value As Integer)
            Termin_ID = Value
        End Set
    End Property
    
    Public Property Tag() As Object
        Get
            Return ThisTAG
        End Get
        Set(ByVal Value As Object)
            ThisTAG = Value
        End Set
    End Property

    Public Property ErledigtKZ() As Boolean
        Get
            Return Erledigt
        End Get
        Set(ByVal Value As Boolean)
            Erledigt = Value
        End Set
    End Property

    Private Property PrivatKZ() As Boolean
        Get
            Return Privat
        End Get
        Set(ByVal Value As Boolean)
            Privat = Value
        End Set
    End Property

    Public Property Farbe() As Color
        Get
            Return colorValue
        End Get
        Set(ByVal Value As Color)
            colorValue = Value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return TerminText
        End Get
        Set(ByVal Value As String)
            TerminText = Value
        End Set
    End Property

    Public Property Font() As Font
        Get
            Return TerminFont
        End Get
        Set(ByVal Value As Font)
            TerminFont = Value
        End Set
    End Property

    Public Property StartDatum() As Date
        Get
            Return TerminStartDatum
        End Get
        Set(ByVal Value As Date)
            TerminStartDatum = Value
        End Set
    End Property

    Public Property EndeDatum() As Date
        Get
            Return TerminEndeDatum
        End Get
        Set(ByVal Value As Date)
            TerminEndeDatum = Value
        End Set
    End Property


    Public ReadOnly Property Breite() As Integer
        Get
            Return Width
        End Get
    End Property

    Public ReadOnly Property Hoehe() As Integer
        Get
            Return Height
        End Get
    End Property

    Public Property PositionStart() As Point
        Get
            Return LocationStart
        End Get
        Set(ByVal Value As Point)
            LocationStart = Value
        End Set
    End Property

    Public Property PositionEnde() As Point
        Get
            Return LocationEnde
        End Get
        Set(ByVal Value As Point)
            LocationEnde = Value
        End Set
    End Property

    Public Function IsClicked(ByVal MouseClickLocation As Point) As Boolean
        Dim outPut As Boolean = False

        ' The comparisons are strict, so points on the border miss. With start (10,20) and end
        ' (40,90), a click at (10,50) returns False and a click at (11,50) returns True.
        If MouseClickLocation.X > LocationStart.X And MouseClickLocation.X < LocationEnde.X And MouseClickLocation.Y > LocationStart.Y And MouseClickLocation.Y < LocationEnde.Y Then
            outPut = True
        End If
        Return outPut

    End Function

    Public Sub Draw(ByVal gr As Graphics)
        ' Create FillBrush and Pen objects. 
        Dim FillBrush As New SolidBrush(colorValue)
        Dim DrawPen As New Pen(colorValue, 1)


        Dim format1 As New StringFormat(StringFormatFlags.NoClip)

        Dim TerminFrame As Rectangle = New Rectangle(LocationStart.X, LocationStart.Y, Width, Height)

        ' Fill a rectangle that occupies the topmost level. 
        gr.FillRectangle(FillBrush, LocationStart.X, LocationStart.Y, Width, Height)


        ' The text is drawn after the fill so it sits on top. It is laid out in the same 30-wide
        ' box, so longer text wraps inside it.
        gr.DrawString(TerminText, TerminFont, System.Drawing.Brushes.Black, New RectangleF(LocationStart.X, LocationStart.Y, Width, Height))
        ' Only the objects created in this method are disposed. The shared Brushes.Black is left
        ' alone.
        FillBrush.Dispose()
        DrawPen.Dispose()
        format1.Dispose()


    End Sub

End Class
