' Draws one day column of an appointment grid for a single resource onto a Graphics supplied by
' the caller, and answers which slot or appointment lies under a click point. Callers set the
' geometry, the displayed hours and the raster through the properties, then call Draw, which
' paints the slot backgrounds, the separators, the time labels, the current-time bar, the
' appointments and the border images. DrawHeadline paints the header for the same column
' separately. Draw also stores each hour's top y in StdStartMtx and each slot's y-range, hour and
' minute in YClickMatrix. WhatIsClicked reads those tables, so Draw must run first. Draw rewrites
' the column, position and size of every ClassTermin in Termine on each call.
#Region "IMPORTS"
Option Explicit On
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Math
#End Region

''' <summary>
''' Holds the layout settings and appointment list of one grid column, plus the pixel tables that
''' Draw computes and the click methods read.
''' </summary>
Public Class Class_Termin_Grid

    Public Enum TerminGridStyle
        PraxisPlan = 0
    End Enum

    ''' <summary>
    ''' Column width in pixels. Every horizontal position in Draw and DrawHeadline is derived from
    ''' it.
    ''' </summary>
    Private b As Integer 'Breite
    ''' <summary>
    ''' Column height in pixels. Draw divides it among the visible hours.
    ''' </summary>
    Private h As Integer 'Höhe

    ''' <summary>
    ''' The Hoehe setter first sets this to h/24. Draw then replaces it with h divided by the number
    ''' of visible hours: h=900 with hours 8 to 17 gives 100 px per hour.
    ''' </summary>
    Private C_HoeheStd As Integer 'Höhe einer Stunde, berechnet sich aus der Höhe
    Private C_Farbe As Color 'Farbe der Ressource
    Private C_Location As Point
    Private C_Ressource As String ' Name der Ressource
    Private C_RessourceID As Integer 'Ressourcen ID
    Private C_Datum As DateTime
    Private C_TermineVorhanden As Boolean 'True, wenn Termine vorhanden sind
    ''' <summary>
    ''' Draw overwrites both bar fractions whenever appointments are present, so values set through
    ''' the properties only last until the next Draw with appointments.
    ''' </summary>
    Private C_BalkenBreiteInProzentL As Double 'z.B. 0.25 oder auch Prozentzahl
    Private C_BalkenBreiteInProzentR As Double 'z.B. 0.25 oder auch Prozentzahl
    ''' <summary>
    ''' Lower bound for the number of appointment columns. Draw raises it to the number of columns
    ''' that packing actually needs.
    ''' </summary>
    Private C_SpaltenTermine As Integer 'Min: 1 Wie viele Spalten für Termine angezeigt werden sollten bevor man den scroll-Balken benötigt
    Private C_Start_Uhr As Int32 'z.B. 8 womit 8:00 gemeint ist
    Private C_Ende_Uhr As Int32 'z.B. 17, Ende der Anzeige
    ''' <summary>
    ''' Number of slots per hour minus one. For example, 3 gives four 15-minute slots, and 0 gives a
    ''' single 60-minute slot.
    ''' </summary>
    Private C_RasterInStunde As Int32 'Anzahl der Rasterunterteilungen einer Stunde minus 1
    Private C_UhrAnzeigen As Boolean ' Wenn gewünscht wird die Uhrzeit angezeigt
    ''' <summary>
    ''' Starts at 0. Draw divides the hour height by this value, so it must be set through
    ''' UhrzeitAnzahlInStunde before the first Draw.
    ''' </summary>
    Private C_UhrzeitAnzahlInStunde As Int32 ' Wie oft pro Stunde die Uhrzeit angezeigt wird
    Private C_UeberschriftHoehe As Integer
    Private C_UeberschriftFont As New Font("Verdana", 9, FontStyle.Regular, GraphicsUnit.Point)
    Private C_UeberschriftFontFahne As Font
    Private C_UeberschriftPosition As Point
    ''' <summary>
    ''' Draw clears this at the start of every call and refills it only on Saturday or Sunday, so a
    ''' value set through Markierung is not what gets drawn.
    ''' </summary>
    Private C_Mark As String ' Bereich im Raster welcher markiert wird, z.B. Mittagspause
    Private C_ZeigeDatum As Boolean
    Private C_ZeigeRess As Boolean
    Private C_Farbverlauf As Boolean

    Private C_Style As Integer
    Private C_ErledigtAnzeigen As Boolean
    Private C_Tag As Object

    ''' <summary>
    ''' Holds ClassTermin items. Draw casts each item, repositions it and writes it back into the
    ''' same list.
    ''' </summary>
    Private C_Termine As ArrayList 'Liste der Termine
    Private C_TermineVorher As ArrayList
    Private TerminTextFont As Font

    Private C_FeiertageAnzeigen As Boolean
    Private C_HintergrundDeaktivieren As Boolean

    Private C_BlauerRand As Boolean

    ''' <summary>
    ''' RandLi and RandRe choose between the outer edge images and the joined "TageZusammen" images
    ''' in Draw, and between the li/re and mi header backgrounds in DrawHeadline.
    ''' </summary>
    Public RandLi As Boolean
    Public RandRe As Boolean


#Region "Properties"

    Public WriteOnly Property BlauerRand() As Boolean
        Set(ByVal value As Boolean)
            C_BlauerRand = value
        End Set
    End Property

    Public Property HintergrundDeaktivieren() As Boolean
        Get
            Return C_HintergrundDeaktivieren
        End Get
        Set(ByVal value As Boolean)
            C_HintergrundDeaktivieren = value
        End Set
    End Property


    Public Property FeiertageAnzeigen() As Boolean
        Get
            Return C_FeiertageAnzeigen
        End Get
        Set(ByVal Value As Boolean)
            C_FeiertageAnzeigen = Value
        End Set
    End Property

    Public Property FontTermin() As Font

        Get
            Return TerminTextFont
        End Get

        Set(ByVal value As Font)
            TerminTextFont = value
        End Set

    End Property

    Public Property ErledigtAnzeigen() As Boolean

        Get
            Return C_ErledigtAnzeigen
        End Get

        Set(ByVal value As Boolean)
            C_ErledigtAnzeigen = value
        End Set

    End Property

    ''' <summary>
    ''' The setter stores the caller's ArrayList by reference and sets TermineVorhanden from its
    ''' count at that moment. Items added to that list later do not update the flag. Passing Nothing
    ''' fails at the Count call.
    ''' </summary>
    Public Property Termine() As ArrayList

        Set(ByVal value As ArrayList)
            MyClass.C_Termine = value
            If C_Termine.Count > 0 Then
                MyClass.C_TermineVorhanden = True
            Else
                MyClass.C_TermineVorhanden = False
            End If
        End Set

        Get
            Return C_Termine
        End Get

    End Property

    ''' <summary>
    ''' Besides the Termine setter, ClearAllTermine and a Draw with OnlyTimeLine set to True also
    ''' reset this flag to False. After such a Draw the appointments are ignored until Termine is
    ''' set again.
    ''' </summary>
    Public ReadOnly Property TermineVorhanden() As Boolean

        Get
            Return C_TermineVorhanden
        End Get

    End Property

    Public Property RessourceID() As Integer
        Get
            Return C_RessourceID
        End Get
        Set(ByVal value As Integer)
            C_RessourceID = value
        End Set
    End Property

    Public Property DatumZeigen() As Boolean
        Get
            Return C_ZeigeDatum
        End Get
        Set(ByVal Value As Boolean)
            C_ZeigeDatum = Value
        End Set
    End Property

    Public Property RessourceAnzeigen() As Boolean
        Get
            Return C_ZeigeRess
        End Get
        Set(ByVal Value As Boolean)
            C_ZeigeRess = Value
        End Set
    End Property

    ''' <summary>
    ''' Zero and negative values are stored as 1, so at least one appointment column is always
    ''' configured.
    ''' </summary>
    Public Property AnzahlTerminBalken() As Int32
        Get
            Return C_SpaltenTermine
        End Get
        Set(ByVal Value As Int32)
            If Value > 0 Then
                C_SpaltenTermine = Value
            Else
                C_SpaltenTermine = 1
            End If
        End Set
    End Property

    Public Property Style() As Int32
        Set(ByVal Value As Int32)
            C_Style = Value
            ' Values outside 0 to 5 are replaced by 1, not by the nearest bound.
            If C_Style < 0 Or C_Style > 5 Then
                C_Style = 1
            End If
        End Set
        Get
            Return C_Style
        End Get
    End Property

    Public Property Farbverlauf() As Boolean
        Get
            Return C_Farbverlauf
        End Get
        Set(ByVal Value As Boolean)
            C_Farbverlauf = Value
        End Set
    End Property

    Public Property Markierung() As String
        Set(ByVal Value As String)
            C_Mark = Value
        End Set
        Get
            Return C_Mark
        End Get
    End Property

    Public Property Tag() As Object
        Set(ByVal Value As Object)
            MyClass.C_Tag = Value
        End Set
        Get
            Return MyClass.C_Tag
        End Get
    End Property

    Public Property UebeschriftPosition() As Point
        Set(ByVal Value As Point)
            C_UeberschriftPosition = Value
        End Set
        Get
            Return C_UeberschriftPosition
        End Get
    End Property

    Public Property UeberschriftFont() As Font
        Set(ByVal Value As Font)
            C_UeberschriftFont = Value
        End Set
        Get
            Return C_UeberschriftFont
        End Get
    End Property

    Public Property UeberschriftHoehe() As Integer
        Set(ByVal Value As Integer)
            C_UeberschriftHoehe = Value
        End Set
        Get
            Return C_UeberschriftHoehe
        End Get
    End Property

    ''' <summary>
    ''' Accepts fractions from 0 to 0.5 of the column width. Any other value, including a percentage
    ''' such as 25, becomes 0.2.
    ''' </summary>
    Public Property BalkenBreiteInProzentR() As Single
        Set(ByVal Value As Single)
            If Value >= 0 And Value <= 0.5 Then
                C_BalkenBreiteInProzentR = Value
            Else
                C_BalkenBreiteInProzentR = 0.2
            End If
        End Set
        Get
            Return C_BalkenBreiteInProzentR
        End Get
    End Property

    ''' <summary>
    ''' Same range rule as the right bar. Draw later replaces this with the width of the left border
    ''' image divided by the column width.
    ''' </summary>
    Public Property BalkenBreiteInProzentL() As Single
        Set(ByVal Value As Single)
            If Value >= 0 And Value <= 0.5 Then
                C_BalkenBreiteInProzentL = Value
            Else
                C_BalkenBreiteInProzentL = 0.2
            End If
        End Set
        Get
            Return C_BalkenBreiteInProzentL
        End Get
    End Property

    Public Property UhrzeitAnzahlInStunde() As Int32
        Set(ByVal Value As Int32)
            C_UhrzeitAnzahlInStunde = Value
            ' Maps the label count to one of 1, 2, 3, 4 or 6. Each divides 60 evenly, so the
            ' labels fall on whole minutes; for example, 6 gives labels every 10 minutes.
            Select Case C_UhrzeitAnzahlInStunde
                Case Is < 1
                    C_UhrzeitAnzahlInStunde = 1
                Case 5
                    C_UhrzeitAnzahlInStunde = 4
                Case Is > 6
                    C_UhrzeitAnzahlInStunde = 6
            End Select
        End Set
        Get
            Return C_UhrzeitAnzahlInStunde
        End Get
    End Property

    Public Property UhrAnzeigen() As Boolean
        Set(ByVal Value As Boolean)
            C_UhrAnzeigen = Value
        End Set
        Get
            Return C_UhrAnzeigen
        End Get
    End Property

    Public Property RasterInStunde() As Int32
        Set(ByVal Value As Int32)
            C_RasterInStunde = Value
            ' Snaps the value so that value+1 divides 60. Possible results are 0, 1, 2, 3, 5, 9,
            ' 11 and 59, meaning 1, 2, 3, 4, 6, 10, 12 or 60 slots per hour. For example, 7
            ' becomes 5, giving six 10-minute slots. Negative values are not changed.
            Select Case C_RasterInStunde
                Case 4
                    C_RasterInStunde = 3
                Case 6 To 8
                    C_RasterInStunde = 5
                Case 10
                    C_RasterInStunde = 9
                Case 12 To 58
                    C_RasterInStunde = 11
                Case Is > 59
                    C_RasterInStunde = 59
            End Select
        End Set
        Get
            Return C_RasterInStunde
        End Get
    End Property

    'HINWEIS zu diesen beiden Properties: 
    'Diese bestimmen den anzuzeigenden Rasterbereich

    Public Property StartUhrAnzeige() As Int32
        Set(ByVal Value As Int32)
            ' First displayed hour. It is used as an index into StdStartMtx, so it must lie
            ' between 0 and 23, and Draw divides by EndeUhrAnzeige minus this value, so the end
            ' hour must be greater.
            C_Start_Uhr = Value
        End Set
        Get
            Return C_Start_Uhr
        End Get
    End Property

    Public Property EndeUhrAnzeige() As Int32
        Set(ByVal Value As Int32)
            ' Hour at which the display ends; that hour itself gets no row. Appointment placement
            ' uses it as an index into StdStartMtx(23), so values above 23 are out of range there.
            C_Ende_Uhr = Value
        End Set
        Get
            Return C_Ende_Uhr
        End Get
    End Property

    Public Property Datum() As DateTime
        Set(ByVal Value As DateTime)
            C_Datum = Value
        End Set
        Get
            Return C_Datum
        End Get
    End Property

    Public Property Ressource() As String
        Set(ByVal Value As String)
            C_Ressource = Value
        End Set
        Get
            Return C_Ressource
        End Get
    End Property

    Public Property Location() As Point
        Set(ByVal Value As Point)
            C_Location = Value
        End Set
        Get
            Return C_Location
        End Get
    End Property

    Public Property Breite() As Integer
        Set(ByVal Value As Integer)
            b = Value
        End Set
        Get
            Return b
        End Get
    End Property

    Public Property Hoehe() As Int32
        Set(ByVal Value As Int32)
            h = Value
            ' The division result is converted to Integer on assignment, so it is rounded. Draw
            ' recomputes this value anyway from the visible hour range.
            C_HoeheStd = h / 24
        End Set
        Get
            Return h
        End Get
    End Property

    Public Property Farbe() As Color
        Set(ByVal Value As Color)
            C_Farbe = Value
        End Set
        Get
            Return C_Farbe
        End Get
    End Property

#End Region

    ' ClearAllTermine löscht alle Termine
    Public Sub ClearAllTermine(Optional ByVal CheckForRenew As Boolean = False)
        ' Empties the list object in place. Any other holder of the same ArrayList, such as a grid
        ' made by CloneMeTo, sees it empty too. The CheckForRenew argument is not read.
        C_Termine.Clear()
        C_TermineVorhanden = False
    End Sub

    ''' <summary>
    ''' Returns a shallow copy of the list, so the ClassTermin items are shared with the grid.
    ''' Returns Nothing rather than an empty list when no appointments are flagged.
    ''' </summary>
    Public Function GetAllTermine() As ArrayList
        If Me.C_TermineVorhanden = True Then
            Return Me.C_Termine.Clone
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Top y of each hour 0 to 23. Draw fills all 24 entries, so hours outside the visible range
    ''' get positions above or below the column. Appointment placement and GetYFromDate add minute
    ''' offsets to these entries.
    ''' </summary>
    Dim StdStartMtx(23) As Int32
    ''' <summary>
    ''' One row per drawn slot. Column 0 holds the top y, 1 the bottom y, 2 the hour and 3 the
    ''' minute. Draw reallocates it for 24 hours but fills only the visible hours.
    ''' </summary>
    Dim YClickMatrix(,) As Integer
    ''' <summary>
    ''' Index of the last filled YClickMatrix row. WhatIsClicked scans rows 0 through this index.
    ''' </summary>
    Dim YClickCount As Integer


    ''' <summary>
    ''' Paints in a fixed order: black base, slot backgrounds with half-hour-style separators and
    ''' labels, full-hour separators, the current-time bar, clock labels, then the appointments and
    ''' finally the edge images. Later layers cover earlier ones. With OnlyTimeLine it skips the
    ''' texts, appointments and borders but still draws the slots and clock labels.
    ''' </summary>
    Public Sub Draw(ByVal GraphicContainer As Graphics, ByVal BackColor As Color, Optional ByVal OnlyTimeLine As Boolean = False)

        'GraphicContainer = Container in dem gezeichnet wird z.B. eine Picturebox   

        Dim rect As New RectangleF(MyClass.C_Location.X, MyClass.C_Location.Y, MyClass.b, MyClass.h)
        ' Clears the whole column area before the slots are painted over it.
        GraphicContainer.FillRectangle(System.Drawing.Brushes.Black, rect)

        Dim StrFontArial As Font
        Dim horizontalFadingD3 As RectangleF

#Region "Bereich Farbpreperations"
        Dim Today As Boolean = False
        ' Compares the short date strings, so only the calendar day matters and the time of day in
        ' C_Datum is ignored.
        If MyClass.C_Datum.ToShortDateString = System.DateTime.Now.ToShortDateString Then
            Today = True
        End If

        Dim Pen1 As New System.Drawing.Pen(Color.Black, 1)
        Dim PenBlackDick As New System.Drawing.Pen(Color.Black, 3)
        Dim PenBlueDick As New System.Drawing.Pen(Color.Blue, 3)

        If MyClass.C_Datum.ToShortDateString = System.DateTime.Today.ToShortDateString Then
            PenBlackDick.Color = Color.OrangeRed
            Pen1.Color = Color.OrangeRed
        End If

#End Region

        'Diese Höhen werden auch benötigt um den Y-Klick in einer Matrix zu hinterlegen

        ReDim YClickMatrix(24 * (Me.C_RasterInStunde + 1), 3)
        ' Marks the freshly allocated click table as empty. Each drawn slot below adds one row.
        YClickCount = -1

        ' CInt rounds the per-hour height. For example, h=1000 over hours 8 to 17 gives 111.1,
        ' stored as 111, so the last hour can end a few pixels short of or beyond h.
        MyClass.C_HoeheStd = CInt(MyClass.h / (MyClass.C_Ende_Uhr - MyClass.C_Start_Uhr)) 'durch Uhrzeitanzahl teilen

        Dim x As Integer
        ' With Location.Y=40, Start 8 and 100 px per hour, hour 8 maps to 40, hour 9 to 140 and
        ' hour 7 to -60.
        For x = 0 To 23
            StdStartMtx(x) = MyClass.C_Location.Y + MyClass.C_HoeheStd * (x - MyClass.C_Start_Uhr)
        Next

        'StringFormate für die Textanzeigen festlegen
        Dim myFormat As New StringFormat
        ' NoWrap and NoClip keep labels on one line, and let them run past their rectangles
        ' instead of being cut off.
        myFormat.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip

        Dim myFormatFar As New StringFormat
        myFormatFar.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        myFormatFar.Alignment = StringAlignment.Far

        Dim myFormatMitte As New StringFormat
        myFormatMitte.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        myFormatMitte.Alignment = StringAlignment.Center

        ' The weekend label is rebuilt on every call, so a day changed through Datum never keeps
        ' the label of the previous date.
        MyClass.C_Mark = ""
        If MyClass.C_Datum.DayOfWeek = DayOfWeek.Saturday Then
            If MyClass.C_Mark.Length > 0 Then
                MyClass.C_Mark = "Samstag" & " - " & MyClass.C_Mark
            Else
                MyClass.C_Mark = "Samstag" & MyClass.C_Mark
            End If
        End If
        If MyClass.C_Datum.DayOfWeek = DayOfWeek.Sunday Then
            If MyClass.C_Mark.Length > 0 Then
                MyClass.C_Mark = "Sonntag" & " - " & MyClass.C_Mark
            Else
                MyClass.C_Mark = "Sonntag" & MyClass.C_Mark
            End If
        End If

        ' This goes through the property, so the flat background stays switched on for later full
        ' draws of this instance as well.
        If OnlyTimeLine = True Then
            HintergrundDeaktivieren = True
        End If

        Dim X2 As Integer
        ' Loops over the visible hours only; the end hour itself gets no slots.
        For X2 = MyClass.C_Start_Uhr To MyClass.C_Ende_Uhr - 1

            Dim p2 As Int32 = X2 - MyClass.C_Start_Uhr 'pos errechnen, 0 für erste

            StdStartMtx(X2) = MyClass.C_Location.Y + MyClass.C_HoeheStd * p2 'HoeheStd haben wir jetzt als Grundeinheiten eines Std-Indexes. 

            ' Assigning the quotient to Int32 rounds it. With 100 px and six slots, 16.67 becomes
            ' 17, so six slots cover 102 px and the last one overlaps the next hour by 2 px.
            Dim HoeheRaster As Int32 = MyClass.C_HoeheStd / (MyClass.C_RasterInStunde + 1) 'die Unterteilungen eines Std Indexes

            Dim ix As Int32 'Rasterposition für eine Stunde
            For ix = 0 To MyClass.C_RasterInStunde
                'Hintergrund Vorbereitungen

                'Hintergrundfarben aus den Options holen
                Dim TerminFarbe As Color
                ' The flat color ignores the date, the resource and the today/contrast rules
                ' below.
                If MyClass.C_HintergrundDeaktivieren = True Then
                    TerminFarbe = SolvaNex.FormTools.Color_FromHex("#e3e3e4")
                Else
                    ' Asks Mod_HintergrundOptik.GetHintergrundFarbe for the slot colour, passing
                    ' the date, the slot start as "HH:mm" and the resource ID. For example, hour
                    ' 9, raster 3 and slot 2 give "09:30". The returned ARGB integer becomes the
                    ' fill colour.
                    TerminFarbe = Color.FromArgb(Mod_HintergrundOptik.GetHintergrundFarbe(C_Datum, X2.ToString.PadLeft(2, "0"c) & ":" & (ix * (60 \ (MyClass.C_RasterInStunde + 1))).ToString.PadLeft(2, "0"c), MyClass.C_RessourceID))

                    Dim TerminFarbeX As Int32 = TerminFarbe.ToArgb
                    Dim TerminFarbeB As Int32 = MaskStyle.Color_Body_HG_d.ToArgb
                    ' Only the default body colour is adjusted. On today's column it becomes the
                    ' today variant unless Termin_HeuteWieAlleTage is set, and
                    ' Termin_HoherKontrast then swaps the result. So a non-today column with high
                    ' contrast shows the today variant, and today with high contrast shows the
                    ' normal one.
                    If TerminFarbe = MaskStyle.Color_Body_HG_d Then
                        If Today = True And Not Termin_HeuteWieAlleTage Then
                            TerminFarbe = MaskStyle.Color_Body_HG_d_today
                        End If
                        If Termin_HoherKontrast Then
                            If TerminFarbe = MaskStyle.Color_Body_HG_d_today Then
                                TerminFarbe = MaskStyle.Color_Body_HG_d
                            Else
                                TerminFarbe = MaskStyle.Color_Body_HG_d_today
                            End If
                        End If
                    End If
                End If

                Dim rect2 As New RectangleF(MyClass.C_Location.X, StdStartMtx(X2) + ix * HoeheRaster, b, HoeheRaster)
                ' Start and end colours are the same, so the brush fills the slot with one solid
                ' colour.
                Dim br As New System.Drawing.Drawing2D.LinearGradientBrush(rect2, TerminFarbe, TerminFarbe, 0.0F, True)
                GraphicContainer.FillRectangle(br, rect2)
                br.Dispose()

                ' The current moment truncated to whole seconds, used to find where the
                ' current-time bar belongs.
                Dim DateTimeJetzt As New DateTime(DateTime.Today.Year, DateTime.Today.Month, DateTime.Today.Day, DateTime.Now.Hour, DateTime.Now.Minute, DateTime.Now.Second)

                Dim DateTime1 As DateTime
                Dim DateTime2 As DateTime

                ' The slot start is built as text and parsed back into hour and minute below. Both
                ' DateTime values therefore equal the slot start on C_Datum.
                Dim DateTime1Str As String = X2.ToString.PadLeft(2, "0"c) & ":" & (ix * (60 \ (MyClass.C_RasterInStunde + 1))).ToString.PadLeft(2, "0"c)
                Dim DateTime2Str As String = DateTime1Str

                Try 'Position der aktuellen Uhrzeit bei heutigem Datum bestimmen

                    DateTime1 = New DateTime(MyClass.C_Datum.Year, MyClass.C_Datum.Month, MyClass.C_Datum.Day, CInt(DateTime1Str.Substring(0, 2)), CInt(DateTime1Str.Substring(3, 2)), 0)
                    DateTime2 = New DateTime(MyClass.C_Datum.Year, MyClass.C_Datum.Month, MyClass.C_Datum.Day, CInt(DateTime2Str.Substring(0, 2)), CInt(DateTime2Str.Substring(3, 2)), 0)

                    Dim end1 As DateTime = DateTime2
                    ' Despite its name, this holds the slot end: the start plus 60/(raster+1)
                    ' minutes, e.g. 15 minutes for raster 3.
                    Dim StartZeitraum As DateTime = end1.AddMinutes(60 / (MyClass.C_RasterInStunde + 1))

                    ' Matches only when C_Datum is today and now falls inside the slot, with both
                    ' ends included. For a 25 px slot from 09:30 to 09:45 and now 09:36, the bar
                    ' starts 25/15*6 = 10 px below the slot top. On a boundary minute two slots
                    ' match, and the later slot's position is kept.
                    If DateTimeJetzt >= DateTime1 And DateTimeJetzt <= StartZeitraum Then
                        Dim Unterteilung As Integer = CInt(DateDiff(DateInterval.Minute, DateTime1, StartZeitraum))
                        Dim Zeitabschnitt As Integer = CInt(DateDiff(DateInterval.Minute, DateTime1, DateTimeJetzt))

                        ' When no slot matches, this rectangle keeps its default empty value, so
                        ' the bar fill after the loop paints nothing visible.
                        horizontalFadingD3 = New RectangleF(rect2.X, rect2.Y + rect2.Height / Unterteilung * Zeitabschnitt, rect2.Width, 3)

                    End If

                Catch ex As Exception
                    ' Any error while building the slot times shows a message box with the date
                    ' and the current time, and drawing continues with the next slot.
                    MessageBox.Show(ex.Message & vbNewLine & MyClass.C_Datum & " " & System.DateTime.Today & " " & System.DateTime.Now)
                End Try

                ' Inner separators go under every slot except the last of the hour. The full-hour
                ' separator drawn after the loop covers that position.
                If ix < MyClass.RasterInStunde Then
                    ' Sits 2 px above the slot's bottom edge. The 1x2 source strip of the
                    ' separator image is stretched across the full column width.
                    Dim rect1F As New Drawing.Rectangle(MyClass.C_Location.X, StdStartMtx(X2) + ix * HoeheRaster + HoeheRaster - 2, b, ModuleGlobal.MaskStyle.Body_Trenner_Halb.Height)

                    Dim horizontalFadingD As New Drawing.Rectangle(0, 0, 1, 2)
                    ' Same today/contrast swap as the slot colour: normally the today image is
                    ' used only for today's column, and Termin_HoherKontrast inverts that choice.
                    If Today = False Or Termin_HeuteWieAlleTage Then
                        If Termin_HoherKontrast Then
                            GraphicContainer.DrawImage(MaskStyle.Body_Trenner_Halb_today, rect1F, horizontalFadingD, GraphicsUnit.Pixel)

                        Else
                            GraphicContainer.DrawImage(MaskStyle.Body_Trenner_Halb, rect1F, horizontalFadingD, GraphicsUnit.Pixel)

                        End If

                    Else
                        If Termin_HoherKontrast Then
                            GraphicContainer.DrawImage(MaskStyle.Body_Trenner_Halb, rect1F, horizontalFadingD, GraphicsUnit.Pixel)

                        Else
                            GraphicContainer.DrawImage(MaskStyle.Body_Trenner_Halb_today, rect1F, horizontalFadingD, GraphicsUnit.Pixel)

                        End If

                    End If

                End If

                ' The resource name and/or date are written into the last slot of every visible
                ' hour, not just once per column.
                If (MyClass.C_ZeigeDatum Or MyClass.C_ZeigeRess) AndAlso ix = MyClass.C_RasterInStunde Then

                    ' Label height is a sixth of the hour height, capped at 14 px. For example,
                    ' 100 px per hour gives 17, which the cap cuts to 14.
                    Dim tmpSchrifthoehe As Int32 = MyClass.C_HoeheStd / 6

                    If tmpSchrifthoehe > 14 Then tmpSchrifthoehe = 14

                    ' Starts after the left bar fraction minus the right border width. The
                    ' far-aligned format then puts the text at the right and bottom of the slot.
                    Dim rect3 As New RectangleF(MyClass.C_Location.X + MyClass.b * C_BalkenBreiteInProzentL - MaskStyle.Body_rechts.Width, StdStartMtx(X2) + ix * HoeheRaster, b - (MyClass.b * C_BalkenBreiteInProzentL), HoeheRaster)
                    StrFontArial = New Font("Verdana", tmpSchrifthoehe, FontStyle.Regular, GraphicsUnit.Pixel)

                    Dim Text As String = ""
                    If MyClass.C_ZeigeRess = True Then Text = MyClass.Ressource
                    ' The date is appended after a space, so with only the date enabled the text
                    ' begins with a space.
                    If MyClass.C_ZeigeDatum = True Then Text = Text & " " & MyClass.C_Datum

                    myFormatFar.LineAlignment = StringAlignment.Far

                    If Not OnlyTimeLine Then _
                    GraphicContainer.DrawString(Text, StrFontArial, New SolidBrush(SolvaNex.FormTools.Color_FromHex("#6e6e6e")), rect3, myFormatFar)
                    StrFontArial.Dispose()

                End If

                ' Records the slot for WhatIsClicked. The bottom is stored as the last pixel row
                ' (top+HoeheRaster-1), and the minute as ix*(60\(raster+1)), e.g. slot 2 of raster
                ' 3 gives 30.
                YClickCount += 1
                YClickMatrix(YClickCount, 0) = StdStartMtx(X2) + ix * HoeheRaster
                YClickMatrix(YClickCount, 1) = StdStartMtx(X2) + ix * HoeheRaster + HoeheRaster - 1
                YClickMatrix(YClickCount, 2) = X2
                YClickMatrix(YClickCount, 3) = ix * (60 \ (MyClass.C_RasterInStunde + 1))

            Next ' To MyClass.C_RasterInStunde

            ' The weekend label is drawn once per hour, 50 px in from the left, but only in
            ' columns at least 80 px wide.
            If MyClass.C_Mark.Length > 0 And b >= 80 Then

                Dim r5 As Int32 = 0
                Dim rect5 As New RectangleF(MyClass.C_Location.X + 50, StdStartMtx(X2) + (r5) * HoeheRaster, b - 0 - (MyClass.b * C_BalkenBreiteInProzentL), HoeheRaster)
                ' This label uses points rather than pixels, capped at 10.
                Dim tmpSchrifthoehe As Int32 = MyClass.C_HoeheStd / 6
                If tmpSchrifthoehe > 10 Then tmpSchrifthoehe = 10
                Dim StrFontStandard As New Font("Verdana", tmpSchrifthoehe, FontStyle.Regular, GraphicsUnit.Point)

                If Not OnlyTimeLine Then _
                GraphicContainer.DrawString(MyClass.C_Mark, StrFontStandard, _
                                        New SolidBrush(SolvaNex.FormTools.Color_FromHex("#6e6e6e")), rect5, myFormat)

            End If

            'Trennlinie volle Stunde
            Dim rect4 As New Drawing.Rectangle(MyClass.C_Location.X, StdStartMtx(X2) + MyClass.C_HoeheStd - 2, b, ModuleGlobal.MaskStyle.Body_Trenner_Voll.Height)
            ' Only a 1x2 pixel strip of the full-hour separator image is stretched across the
            ' width, 2 px above the start of the next hour.
            Dim horizontalFading As New Drawing.Rectangle(0, 0, 1, 2)
            ' Same today/contrast selection as for the inner separators.
            If Today = False Or Termin_HeuteWieAlleTage Then
                If Termin_HoherKontrast Then
                    GraphicContainer.DrawImage(MaskStyle.Body_Trenner_Voll_today, rect4, horizontalFading, GraphicsUnit.Pixel)

                Else
                    GraphicContainer.DrawImage(MaskStyle.Body_Trenner_Voll, rect4, horizontalFading, GraphicsUnit.Pixel)

                End If

            Else
                If Termin_HoherKontrast Then
                    GraphicContainer.DrawImage(MaskStyle.Body_Trenner_Voll, rect4, horizontalFading, GraphicsUnit.Pixel)

                Else
                    GraphicContainer.DrawImage(MaskStyle.Body_Trenner_Voll_today, rect4, horizontalFading, GraphicsUnit.Pixel)

                End If

            End If

        Next 'X2 Stunde

        ' Painted after all slot backgrounds so it lies on top of them. Clock labels and
        ' appointments drawn later can cover it.
        If Not OnlyTimeLine Then _
        GraphicContainer.FillRectangle(New SolidBrush(MaskStyle.Color_Uhrzeit), horizontalFadingD3)

        ' Clock labels use a sixth of the hour height minus 1, capped at 10 pt. Since Font rejects
        ' sizes of zero or less, the hour height needs to be at least 9 px.
        Dim tmpSchrifthoeheUhr As Int32 = MyClass.C_HoeheStd / 6
        Dim Schrifthoehe As Int32
        ' Vertical spacing between labels. For example, 100 px per hour with 4 labels gives 25 px,
        ' for labels at :00, :15, :30 and :45.
        Dim HoeheUhrzeitAnzahl As Int32 = CInt(MyClass.C_HoeheStd / C_UhrzeitAnzahlInStunde)

        Schrifthoehe = tmpSchrifthoeheUhr - 1
        If Schrifthoehe > 10 Then Schrifthoehe = 10


        Dim StrFontUhr As New Font("Verdana", Schrifthoehe, FontStyle.Regular, GraphicsUnit.Point)
        If MyClass.C_UhrAnzeigen = True Or OnlyTimeLine Then
            Dim zeile, zz As Integer
            For zz = MyClass.C_Start_Uhr To MyClass.C_Ende_Uhr - 1
                For zeile = 0 To C_UhrzeitAnzahlInStunde - 1

                    'Farbe auslesen um die korrekte Schriftfarbe zu bestimmen
                    Dim UhrzeitText As String = zz.ToString.PadLeft(2, "0"c) & ":" & (zeile * (60 \ C_UhrzeitAnzahlInStunde)).ToString.PadLeft(2, "0"c)
                    ' Looks up the background colour of the labelled minute, so the label colour
                    ' matches what was painted there.
                    Dim FarbeHinterGrundUhr As System.Drawing.Color = Color.FromArgb(Mod_HintergrundOptik.GetHintergrundFarbe(MyClass.C_Datum, UhrzeitText, C_RessourceID))
                    Dim TextFarbe As System.Drawing.Color = SolvaNex.FormTools.Color_FromHex("#6e6e6e")
                    ' The grey text stays when the helper reports black as a suitable foreground
                    ' at threshold 196; otherwise the text becomes white.
                    If SolvaNex.FormTools.Color_GetBlackAsForeColor(FarbeHinterGrundUhr, 196) Then Else TextFarbe = Color.White


                    ' Indented by the left border image width. The height equals the font size
                    ' value, and NoClip lets the text extend beyond it.
                    Dim rect6 As New RectangleF(MyClass.C_Location.X + MaskStyle.Body_links.Width, _
                                                StdStartMtx(zz) + zeile * HoeheUhrzeitAnzahl, _
                                                b - 10, tmpSchrifthoeheUhr)

                    GraphicContainer.DrawString((zz).ToString.PadLeft(2, "0"c) & ":" & ((60 \ C_UhrzeitAnzahlInStunde) * zeile).ToString.PadLeft(2, "0"c), _
                            StrFontUhr, New SolidBrush(TextFarbe), rect6, myFormat)

                Next
            Next
        End If

#Region "Termine platzieren"

        ' Column count used for widths. It starts at the configured minimum and may grow after
        ' packing.
        Dim DictSpalten As Int32 = MyClass.C_SpaltenTermine
        Dim AktuelleSpalte As Int32 = 0
        Dim AnzahlTerminSpalten As Int32 = 0

        ' The top of hour 0 lies at or above every visible slot, so the first unassigned
        ' appointment of a pass is not blocked by a previous one.
        Dim Position_Y_Vorher As Int32 = StdStartMtx(0) 'Start ganz oben

        ' Clearing the flag here skips all appointment work below and also hides the appointments
        ' from WhatIsClicked and GetAllTermine afterwards.
        If OnlyTimeLine Then MyClass.C_TermineVorhanden = False 'Auf Termine nicht reagieren

        'Alle als Spalte 0 kennzeichnen falls schon einer irgendwann explizit ausgefüllt wurde
        If MyClass.C_TermineVorhanden = True Then
            ' PosSpalte 0 means "no column yet". Every appointment is reset, so packing starts
            ' fresh on each Draw.
            Dim T As Int32
            For T = 0 To MyClass.C_Termine.Count - 1
                Dim Termin As ClassTermin = CType(MyClass.C_Termine.Item(T), ClassTermin)
                Termin.PosSpalte = 0
                MyClass.C_Termine.Item(T) = Termin
            Next
        End If


        If MyClass.C_TermineVorhanden = True Then
            ' Greedy column packing. Each pass opens the next column and walks the list in its
            ' stored order, taking every unassigned appointment that starts at or below the end of
            ' the last one taken in this pass. For example, with A 9-10, B 9:30-11 and C 10-10:30
            ' in that order, pass 1 takes A and C, and pass 2 takes B. The loop ends once every
            ' appointment has a column.
            Do Until AnzahlTerminSpalten = MyClass.C_Termine.Count
                AktuelleSpalte += 1 ' Termine der Spalte AktuelleSpalte zuweisen
                Dim T As Int32
                For T = 0 To MyClass.C_Termine.Count - 1
                    Dim Termin As ClassTermin = CType(MyClass.C_Termine.Item(T), ClassTermin)

                    Termin.istSerie()

                    If Termin.PosSpalte = 0 Then
                        Dim PosStarty As Int32 = 0
                        Dim PosEndey As Int32 = 0
                        ' Drops the time by round-tripping through the short date string, so only
                        ' calendar days are compared.
                        Dim DatumOhneUhrzeit As Date = Convert.ToDateTime(Termin.getDatumVon.ToShortDateString)
                        ' An appointment that began on an earlier day starts at the top of the
                        ' visible range. It ends at the range bottom if it continues past C_Datum;
                        ' otherwise it ends at its own end time, clamped when the end hour is
                        ' after the last displayed hour.
                        If DatumOhneUhrzeit < Convert.ToDateTime(MyClass.C_Datum.ToShortDateString) Then
                            PosStarty = StdStartMtx(MyClass.C_Start_Uhr)
                            If Convert.ToDateTime(Termin.getDatumBis.ToShortDateString) > Convert.ToDateTime(MyClass.C_Datum.ToShortDateString) Then
                                PosEndey = StdStartMtx(MyClass.C_Ende_Uhr)
                            Else
                                If Termin.getDatumBis.Hour > C_Ende_Uhr Then
                                    PosEndey = StdStartMtx(MyClass.C_Ende_Uhr)
                                Else
                                    ' Maps a time to y as the hour's top plus (hour
                                    ' height/60)*minute. For 10:45 with 100 px per hour, Start 8
                                    ' and Location.Y 0: 200 + 1.667*45 ≈ 275. This relies on the
                                    ' short time format having a two-digit hour followed by a
                                    ' separator at index 2.
                                    PosEndey = StdStartMtx(CInt(Int(Termin.getDatumBis.ToShortTimeString.Substring(0, 2)))) _
                                        + (MyClass.C_HoeheStd / 60) _
                                        * Int(Termin.getDatumBis.ToShortTimeString.Substring(3, 2))
                                End If
                            End If
                        ElseIf DatumOhneUhrzeit = Convert.ToDateTime(MyClass.C_Datum.ToShortDateString) Then
                            ' An appointment starting before the first displayed hour is clamped
                            ' to the top of the range.
                            If Termin.getDatumVon.Hour >= MyClass.C_Start_Uhr Then
                                PosStarty = StdStartMtx(CInt(Int(Termin.getDatumVon.ToShortTimeString.Substring(0, 2)))) _
                                    + (MyClass.C_HoeheStd / 60) _
                                    * Int(Termin.getDatumVon.ToShortTimeString.Substring(3, 2))
                            Else
                                PosStarty = StdStartMtx(MyClass.C_Start_Uhr)
                            End If
                            If Convert.ToDateTime(Termin.getDatumBis.ToShortDateString) > Convert.ToDateTime(MyClass.C_Datum.ToShortDateString) Then
                                PosEndey = StdStartMtx(MyClass.C_Ende_Uhr)
                            Else
                                ' An end in or after the end hour is clamped to the bottom of the
                                ' range. So are appointments that continue into the following day.
                                If Termin.getDatumBis.Hour < MyClass.C_Ende_Uhr Then
                                    PosEndey = StdStartMtx(CInt(Int(Termin.getDatumBis.ToShortTimeString.Substring(0, 2)))) _
                                        + (MyClass.C_HoeheStd / 60) _
                                        * Int(Termin.getDatumBis.ToShortTimeString.Substring(3, 2))
                                Else
                                    PosEndey = StdStartMtx(MyClass.C_Ende_Uhr)
                                End If
                            End If
                        Else

                            ' Reached for appointments starting after C_Datum. It shows a message
                            ' box, and both positions stay 0.
                            MessageBox.Show("Ist Serie: " & CStr(Termin.istSerie))

                        End If

                        ' Appointments that would overlap the previous one in this pass are left
                        ' for a later column.
                        If PosStarty >= Position_Y_Vorher Then
                            With Termin
                                .PositionStart = New Point(0, PosStarty)
                                .Height = PosEndey - PosStarty
                                .PosSpalte = AktuelleSpalte
                                ' The grid's ErledigtAnzeigen setting is passed to each
                                ' appointment it places.
                                .ErledigtAnzeigen = ErledigtAnzeigen
                            End With
                            ' The next appointment in this column may start no earlier than this
                            ' end.
                            Position_Y_Vorher = PosEndey
                            AnzahlTerminSpalten += 1
                        End If
                    End If
                    MyClass.C_Termine.Item(T) = Termin
                Next
                Position_Y_Vorher = StdStartMtx(0) 'Wieder oben beginnen
            Loop
            ' The column count becomes the larger of the configured minimum and the number of
            ' passes the packing needed.
            If AktuelleSpalte > DictSpalten Then DictSpalten = AktuelleSpalte
            MyClass.C_BalkenBreiteInProzentR = 0.05
            ' The left fraction becomes the left border image width relative to the column. With
            ' b=200 and a 40 px image this gives 0.2, so appointments begin right of the border.
            MyClass.C_BalkenBreiteInProzentL = CDbl(ModuleGlobal.MaskStyle.Body_links.Width) / CDbl(b)
            ' Width of one appointment column: the space left after both bars, divided by the
            ' column count, minus 2. For b=200, L=0.2 and two columns: (200-40-10)/2-2 = 73.
            Dim TerminBreite As Int32 = (b - (b * MyClass.C_BalkenBreiteInProzentL + b * MyClass.C_BalkenBreiteInProzentR)) / DictSpalten - 2

            Dim T2 As Int32
            For T2 = 0 To MyClass.C_Termine.Count - 1
                ' Each appointment is cloned. The clone is positioned, sized and drawn, then
                ' stored at the same index in place of the original.
                Dim Termin As ClassTermin = CType(MyClass.C_Termine.Item(T2).clone, ClassTermin)

                With Termin

                    Try
                        ' Highlights appointments whose Pat_NR_AIS equals HighlitePatID after
                        ' trimming. If either value is Nothing, Trim throws and the message box is
                        ' shown instead.
                        If Termin.Pat_NR_AIS.Trim = HighlitePatID.Trim Then
                            .Highlite = True
                        End If
                    Catch ex As Exception
                        MessageBox.Show("Dürfte nicht passieren ..." & ex.Message)
                    End Try

                    .Font = MyClass.TerminTextFont

                    ' X is the column's left edge: Location.X + b*L + (PosSpalte-1)*TerminBreite.
                    ' With the numbers above, column 2 starts at 40+73 = 113.
                    .PositionStart = New Point(MyClass.C_Location.X + MyClass.b * MyClass.C_BalkenBreiteInProzentL + (.PosSpalte - 1) * TerminBreite, .PositionStart.Y)

                    'Termin auf Überschneidung prüfen, und wenn eine vorliegt anpassen
                    Dim Ueberschneidungsprüfung As Boolean = False
                    ' Compares only y ranges against appointments in other columns. Items before
                    ' the current index are already the replaced clones.
                    For Each Termin2 As ClassTermin In C_Termine
                        If Termin2.PosSpalte <> .PosSpalte Then
                            ' Counts an overlap when this appointment starts inside another one,
                            ' or starts above another one and ends below its start. Appointments
                            ' that merely touch, with one ending exactly where the other starts,
                            ' do not count.
                            If .PositionStart.Y < Termin2.PositionEnde.Y And .PositionStart.Y >= Termin2.PositionStart.Y Then
                                Ueberschneidungsprüfung = True
                                Exit For
                            ElseIf .PositionEnde.Y > Termin2.PositionStart.Y And .PositionStart.Y < Termin2.PositionStart.Y Then
                                Ueberschneidungsprüfung = True
                                Exit For
                            End If
                        End If
                    Next

                    ' An overlapping appointment gets one column's width. A free one spans all
                    ' columns: 73*2-2 = 144 in the example.
                    If Ueberschneidungsprüfung Then
                        .Width = TerminBreite - 2
                    Else
                        .Width = TerminBreite * DictSpalten - 2
                    End If

                    Try
                        ' C_Tag is passed as a ClassRessource. Any exception, including a failed
                        ' cast, is swallowed, so that appointment is simply not drawn and the loop
                        ' continues.
                        .Draw(GraphicContainer, CType(MyClass.C_Tag, ClassRessource))
                    Catch ex As Exception
                    End Try

                End With

                MyClass.C_Termine(T2) = Termin

            Next 'T2
        End If

#End Region

#Region "Bereich Rahmen"

        ' The border images span the full column height from y=0, not from Location.Y.
        Dim rect7 As New Rectangle(MyClass.C_Location.X, 0, ModuleGlobal.MaskStyle.Body_links.Width, MyClass.h)

        ' Timeline-only draws leave both edges without border images.
        If OnlyTimeLine = False Then
            'LINKS START     
            If MyClass.RandLi Then

                ' The outer left border is drawn from its whole source image, scaled to the column
                ' height, with the usual today/contrast swap.
                Dim horizontalFadingLI2 As New Rectangle(0, 0, ModuleGlobal.MaskStyle.Body_links.Width, ModuleGlobal.MaskStyle.Body_links.Height)
                If Today = False Or Termin_HeuteWieAlleTage Then
                    If Termin_HoherKontrast Then
                        GraphicContainer.DrawImage(MaskStyle.Body_links_today, rect7, horizontalFadingLI2, GraphicsUnit.Pixel)

                    Else
                        GraphicContainer.DrawImage(MaskStyle.Body_links, rect7, horizontalFadingLI2, GraphicsUnit.Pixel)

                    End If

                Else
                    If Termin_HoherKontrast Then
                        GraphicContainer.DrawImage(MaskStyle.Body_links, rect7, horizontalFadingLI2, GraphicsUnit.Pixel)

                    Else
                        GraphicContainer.DrawImage(MaskStyle.Body_links_today, rect7, horizontalFadingLI2, GraphicsUnit.Pixel)

                    End If

                End If

            Else 'RandLi
                ' Without RandLi, the narrower joined-days image replaces the outer border so that
                ' neighbouring day columns run together.
                rect7 = New Rectangle(MyClass.C_Location.X, 0, ModuleGlobal.MaskStyle.Body_TageZusammen_links.Width, MyClass.h)

                If Today = False Or Termin_HeuteWieAlleTage Then
                    If Termin_HoherKontrast Then
                        GraphicContainer.DrawImage(MaskStyle.Body_TageZusammen_links_today, rect7)

                    Else
                        GraphicContainer.DrawImage(MaskStyle.Body_TageZusammen_links, rect7)

                    End If
                Else
                    If Termin_HoherKontrast Then
                        GraphicContainer.DrawImage(MaskStyle.Body_TageZusammen_links, rect7)

                    Else
                        GraphicContainer.DrawImage(MaskStyle.Body_TageZusammen_links_today, rect7)

                    End If

                End If

            End If 'RandLi

            'LINKS ENDE

            'RECHTS  START
            If MyClass.RandRe Then
                ' The right border is anchored to the column's right edge, minus the image width.
                rect7 = New Rectangle(MyClass.C_Location.X + MyClass.b - ModuleGlobal.MaskStyle.Body_rechts.Width, 0, ModuleGlobal.MaskStyle.Body_rechts.Width, MyClass.h)
                Dim horizontalFadingRE2 As New Rectangle(0, 0, ModuleGlobal.MaskStyle.Body_rechts.Width, ModuleGlobal.MaskStyle.Body_rechts.Height)

                If Today = False Or Termin_HeuteWieAlleTage Then
                    If Termin_HoherKontrast Then
                        GraphicContainer.DrawImage(MaskStyle.Body_rechts_today, rect7, horizontalFadingRE2, GraphicsUnit.Pixel)

                    Else
                        GraphicContainer.DrawImage(MaskStyle.Body_rechts, rect7, horizontalFadingRE2, GraphicsUnit.Pixel)

                    End If

                Else
                    If Termin_HoherKontrast Then
                        GraphicContainer.DrawImage(MaskStyle.Body_rechts, rect7, horizontalFadingRE2, GraphicsUnit.Pixel)

                    Else
                        GraphicContainer.DrawImage(MaskStyle.Body_rechts_today, rect7, horizontalFadingRE2, GraphicsUnit.Pixel)

                    End If

                End If

            Else 'RandRe
                ' The joined-days right image, anchored the same way to the right edge.
                rect7 = New Rectangle(MyClass.C_Location.X + MyClass.b - ModuleGlobal.MaskStyle.Body_TageZusammen_rechts.Width, 0, ModuleGlobal.MaskStyle.Body_TageZusammen_rechts.Width, MyClass.h)

                If Today = False Or Termin_HeuteWieAlleTage Then
                    If Termin_HoherKontrast Then
                        GraphicContainer.DrawImage(MaskStyle.Body_TageZusammen_rechts_today, rect7)

                    Else
                        GraphicContainer.DrawImage(MaskStyle.Body_TageZusammen_rechts, rect7)

                    End If

                Else
                    If Termin_HoherKontrast Then
                        GraphicContainer.DrawImage(MaskStyle.Body_TageZusammen_rechts, rect7)

                    Else
                        GraphicContainer.DrawImage(MaskStyle.Body_TageZusammen_rechts_today, rect7)

                    End If

                End If

            End If

            'RECHTS  ENDE           

        End If 'OnlyTimeLine

#End Region

    End Sub


#Region "Clickkontrolle"


    ''' <summary>
    ''' Prüft ob ein Termin oder Zeitraum angeklickt wurde und gibt den entsprechenden Typ zurück
    ''' </summary>
    ''' <param name="ClickLoc">Point of Click</param>
    ''' <returns>
    ''' Gibt entweder ein Objekt vom Typ "System.DateTime" für einen X-Minutenblock aus
    ''' oder ein Objekt vom Typ "ClassTermin" wenn ein Termin angeklickt wurde</returns>
    ''' <remarks></remarks>
    Public Function WhatIsClicked(ByVal ClickLoc As Point) As Object

        ' Returned when nothing is hit. It is a plain Object rather than Nothing, so callers tell
        ' the cases apart by type.
        Dim ReCastOutput As New Object
        Dim tmpTermin As ClassTermin

        ' Appointments are tested first, in list order, so with overlaps the earlier list item
        ' wins. A hit on a holiday entry (istFeiertag) is not returned and falls through to the
        ' slot lookup.
        If MyClass.C_TermineVorhanden Then
            Dim i As Int32
            For i = 0 To MyClass.C_Termine.Count - 1
                tmpTermin = CType(MyClass.C_Termine.Item(i), ClassTermin)
                If tmpTermin.IsClicked(ClickLoc) And Not tmpTermin.istFeiertag = True Then Return tmpTermin
            Next i
        End If

        ' The bounds are strict, so clicks exactly on the left or right edge pixel match no slot.
        If ClickLoc.X > MyClass.C_Location.X And ClickLoc.X < MyClass.C_Location.X + MyClass.b Then
            Dim r As Integer = 0
            ' Uses the rows from the most recent Draw; before any Draw the matrix has not been
            ' allocated.
            For r = 0 To MyClass.YClickCount
                ' The stored bottom is the slot's last pixel row and is excluded here. For a slot
                ' spanning 150 to 174, y=174 matches neither this row nor the next one, which
                ' starts at 175.
                If ClickLoc.Y >= MyClass.YClickMatrix(r, 0) And ClickLoc.Y < MyClass.YClickMatrix(r, 1) Then

                    'Den Zeitpunkt des Rasters zurückgeben
                    Dim Datumx As New DateTime(MyClass.C_Datum.Year, MyClass.C_Datum.Month, MyClass.C_Datum.Day, MyClass.YClickMatrix(r, 2), MyClass.YClickMatrix(r, 3), 0)
                    Return Datumx

                End If
            Next
        End If

        Return ReCastOutput

    End Function


    ''' <summary>
    ''' Prüft ob das Datum der Überschrift angeklickt wurden ist
    ''' </summary>
    ''' <param name="ClickLoc">Point of Click</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsHeadlineClicked(ByVal ClickLoc As Point) As Boolean

        Dim ReCastOutput As Boolean = False

        ' Only the x range is tested. The caller must already know that the click lies in the
        ' header area.
        If ClickLoc.X > MyClass.C_Location.X And ClickLoc.X < MyClass.C_Location.X + MyClass.b Then ReCastOutput = True

        Return ReCastOutput

    End Function

    ''' <summary>
    ''' Paints the header in layers: corner and middle backgrounds, the coloured band at y=30 with
    ''' its mask images, then the resource name and the date texts. RandLi and RandRe choose outer
    ''' corners or joined middle pieces, just as Draw does for the borders.
    ''' </summary>
    Public Sub DrawHeadline(ByVal gr As Graphics)

        Dim br As Drawing2D.LinearGradientBrush

        'Ermittlung ob HeadlineColor Black or White ist
        Dim TerminColor As System.Drawing.Color

        '#############################################################################
        'Ermittlung und Vorprüfung um zu sehen ob hier Ausnahmen greifen müssen


        Dim today As Boolean = False
        Dim tmpdate As String = C_Datum.ToShortDateString
        ' Only the calendar day decides today. Unlike Draw, the header ignores
        ' Termin_HeuteWieAlleTage.
        If tmpdate = System.DateTime.Now.ToShortDateString Then
            today = True

        End If
        '#############################################################################

        Dim horizontalFading3L As New Drawing.Rectangle(C_Location.X, 0, ModuleGlobal.MaskStyle.Head_Background_li.Width, ModuleGlobal.MaskStyle.Head_Background_li.Height)
        ' Source rectangle covering the whole corner image, so it is drawn unscaled at the left
        ' edge.
        Dim horizontalFading3Lb As New Drawing.Rectangle(0, 0, ModuleGlobal.MaskStyle.Head_Background_li.Width, ModuleGlobal.MaskStyle.Head_Background_li.Height)
        'LINKS START     
        If RandLi Then

            ' Today selects the today image unless Termin_HoherKontrast inverts the choice.
            If today = False Then
                If Termin_HoherKontrast Then
                    gr.DrawImage(MaskStyle.Head_Background_li_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                Else
                    gr.DrawImage(MaskStyle.Head_Background_li, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                End If
            Else
                If Termin_HoherKontrast Then
                    gr.DrawImage(MaskStyle.Head_Background_li, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                Else
                    gr.DrawImage(MaskStyle.Head_Background_li_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                End If

            End If

        Else
            ' Without RandLi the left corner gets the middle background, so the header runs on
            ' from the neighbouring day.
            If today = False Then
                If Termin_HoherKontrast Then
                    gr.DrawImage(MaskStyle.Head_Background_mi_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                Else
                    gr.DrawImage(MaskStyle.Head_Background_mi, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                End If
            Else
                If Termin_HoherKontrast Then
                    gr.DrawImage(MaskStyle.Head_Background_mi, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)


                Else
                    gr.DrawImage(MaskStyle.Head_Background_mi_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                End If

            End If

        End If
        'LINKS ENDE

        'RECHTS  START

        horizontalFading3L = New Drawing.Rectangle(C_Location.X + b - ModuleGlobal.MaskStyle.Head_Background_re.Width, 0, ModuleGlobal.MaskStyle.Head_Background_re.Width, ModuleGlobal.MaskStyle.Head_Background_re.Height)
        ' Repositions both rectangles for the right corner image at the column's right edge.
        horizontalFading3Lb = New Drawing.Rectangle(0, 0, ModuleGlobal.MaskStyle.Head_Background_re.Width, ModuleGlobal.MaskStyle.Head_Background_re.Height)

        ' Same selection rules as the left corner, using the right image or the middle one.
        If RandRe Then

            If today = False Then
                If Termin_HoherKontrast Then
                    gr.DrawImage(MaskStyle.Head_Background_re_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                Else
                    gr.DrawImage(MaskStyle.Head_Background_re, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                End If

            Else
                If Termin_HoherKontrast Then
                    gr.DrawImage(MaskStyle.Head_Background_re, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                Else
                    gr.DrawImage(MaskStyle.Head_Background_re_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                End If

            End If

        Else
            If today = False Then
                If Termin_HoherKontrast Then
                    gr.DrawImage(MaskStyle.Head_Background_mi_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                Else
                    gr.DrawImage(MaskStyle.Head_Background_mi, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                End If


            Else
                If Termin_HoherKontrast Then
                    gr.DrawImage(MaskStyle.Head_Background_mi, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                Else
                    gr.DrawImage(MaskStyle.Head_Background_mi_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

                End If

            End If

        End If
        'RECHTS  ENDE

        'MITTE
        horizontalFading3L = New Drawing.Rectangle(C_Location.X + ModuleGlobal.MaskStyle.Head_Background_li.Width, _
                                                       0, _
                                                       b - (ModuleGlobal.MaskStyle.Head_Background_li.Width + ModuleGlobal.MaskStyle.Head_Background_re.Width) + 1, _
                                                       ModuleGlobal.MaskStyle.Head_Background_mi.Height)


        ' The middle image is stretched between the two corners. The destination width is 1 px
        ' wider so that no gap appears next to the right corner.
        horizontalFading3Lb = New Drawing.Rectangle(0, _
                                                          0, _
                                                          ModuleGlobal.MaskStyle.Head_Background_mi.Width, _
                                                          ModuleGlobal.MaskStyle.Head_Background_mi.Height)

        If today = False Then
            If Termin_HoherKontrast Then
                gr.DrawImage(MaskStyle.Head_Background_mi_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

            Else
                gr.DrawImage(MaskStyle.Head_Background_mi, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

            End If

        Else

            If Termin_HoherKontrast Then
                gr.DrawImage(MaskStyle.Head_Background_mi, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

            Else
                gr.DrawImage(MaskStyle.Head_Background_mi_today, horizontalFading3L, horizontalFading3Lb, Drawing.GraphicsUnit.Pixel)

            End If



        End If


        ' Width by which the joined band reaches into the previous column. It drops to 3 px for
        ' columns narrower than 70 px.
        Dim roundingmenge As Int32 = 15
        If b < 70 Then
            roundingmenge = 3
        End If

        If RandLi Then

            ' With an outer left edge, the resource colour is filled behind the left mask image,
            ' and the mask is drawn over it.
            Dim rect2 As New RectangleF(MyClass.C_Location.X, 30, ModuleGlobal.MaskStyle.Head_Mask_links.Width, ModuleGlobal.MaskStyle.Head_Mask_links.Height)
            br = New System.Drawing.Drawing2D.LinearGradientBrush(rect2, MyClass.C_Farbe, MyClass.C_Farbe, Drawing2D.LinearGradientMode.Horizontal)
            gr.FillRectangle(br, rect2)
            gr.DrawImage(ModuleGlobal.MaskStyle.Head_Mask_links, rect2)

        Else 'RandLi

            ' Without RandLi, the colour band starts left of this column by the rounding amount
            ' plus the right mask width, so it covers the joint with the previous day.
            Dim rect2 As New RectangleF(MyClass.C_Location.X - roundingmenge - ModuleGlobal.MaskStyle.Head_Mask_rechts.Width, 30, ModuleGlobal.MaskStyle.Head_Mask_links.Width + ModuleGlobal.MaskStyle.Head_Mask_rechts.Width + roundingmenge, ModuleGlobal.MaskStyle.Head_Mask_Flaeche.Height)
            br = New System.Drawing.Drawing2D.LinearGradientBrush(rect2, MyClass.C_Farbe, MyClass.C_Farbe, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
            gr.FillRectangle(br, rect2)

            'Kurvenbereich mit eigenem Farbverlauf als Bild erzeugen
            Dim OwnFarbverlauf As New Drawing.Bitmap(CInt(rect2.Width), CInt(rect2.Height), Imaging.PixelFormat.Format24bppRgb)
            Dim GraphicOwn As Graphics = Graphics.FromImage(OwnFarbverlauf)
            Dim MaskingRect As RectangleF = New RectangleF(0, 0, rect2.Width, rect2.Height)
            GraphicOwn.FillRectangle(br, MaskingRect)
            GraphicOwn.DrawImage(ModuleGlobal.MaskStyle.Head_Mask_Flaeche, MaskingRect)

            Dim Head_Mask_rechts As Bitmap = MaskStyle.Head_Mask_rechts_sw
            Dim ix As Int32
            Dim iy As Int32
            ' For every black pixel of the right-hand shape mask, paints that spot left of the
            ' band. The colour is taken from column 1 of the off-screen bitmap at the same row, so
            ' the curve follows the band's vertical shading.
            For ix = 0 To MaskStyle.Head_Mask_rechts_sw.Width - 1
                For iy = 0 To MaskStyle.Head_Mask_rechts_sw.Height - 1
                    If Head_Mask_rechts.GetPixel(ix, iy) = SolvaNex.FormTools.Color_FromHex("#000000") Then
                        Dim newrect As New Rectangle(rect2.X - MaskStyle.Head_Mask_rechts_sw.Width + ix, rect2.Y + iy, 1, 1)
                        gr.DrawRectangle(New Pen(OwnFarbverlauf.GetPixel(1, iy), 1), newrect)
                    End If
                Next
            Next

            ' The rendered band is drawn over the region, and both the graphics object and the
            ' bitmap are disposed right after use.
            gr.DrawImage(OwnFarbverlauf, rect2)
            GraphicOwn.Dispose()
            OwnFarbverlauf.Dispose()


        End If 'RandLi

        'Main
        Dim rect3 As New RectangleF(MyClass.C_Location.X + ModuleGlobal.MaskStyle.Head_Mask_links.Width - 1, 30, b - ModuleGlobal.MaskStyle.Head_Mask_links.Width - ModuleGlobal.MaskStyle.Head_Mask_rechts.Width - roundingmenge, ModuleGlobal.MaskStyle.Head_Mask_Flaeche.Height)
        ' The main band runs from the left mask to the right mask, shortened by the rounding
        ' amount so the right piece fits after it.
        br = New System.Drawing.Drawing2D.LinearGradientBrush(rect3, MyClass.C_Farbe, MyClass.C_Farbe, Drawing2D.LinearGradientMode.Horizontal)
        gr.FillRectangle(br, rect3)
        gr.DrawImage(ModuleGlobal.MaskStyle.Head_Mask_Flaeche, rect3)

        'Rechts
        Dim rect4 As New RectangleF(rect3.Location.X + rect3.Width, 30, ModuleGlobal.MaskStyle.Head_Mask_rechts.Width, ModuleGlobal.MaskStyle.Head_Mask_rechts.Height)
        ' The right piece starts exactly where the main band ends. Its mask image then follows the
        ' today/contrast rule.
        br = New System.Drawing.Drawing2D.LinearGradientBrush(rect4, MyClass.C_Farbe, MyClass.C_Farbe, Drawing2D.LinearGradientMode.Horizontal)
        gr.FillRectangle(br, rect4)

        If today = False Then
            If Termin_HoherKontrast Then
                gr.DrawImage(MaskStyle.Head_Mask_rechts_today, rect4)

            Else
                gr.DrawImage(MaskStyle.Head_Mask_rechts, rect4)

            End If

        Else
            If Termin_HoherKontrast Then
                gr.DrawImage(MaskStyle.Head_Mask_rechts, rect4)

            Else
                gr.DrawImage(MaskStyle.Head_Mask_rechts_today, rect4)

            End If

        End If


        ' No clipping, near horizontal alignment and vertical centring. Each text is centred in
        ' its half of the header.
        Dim format8 As New StringFormat
        format8.FormatFlags = StringFormatFlags.NoClip
        format8.Alignment = StringAlignment.Near     'waagerecht
        format8.LineAlignment = StringAlignment.Center '(Quer/Senkrecht)

        ' The resource name goes in the upper half of the header.
        Dim rect7 As New RectangleF(MyClass.C_Location.X + 10, MyClass.C_Location.Y + 5, b - 20, MaskStyle.Head_Background.Height / 2 - 10)
        gr.DrawString(MyClass.C_Ressource, MyClass.C_UeberschriftFont, New SolidBrush(SolvaNex.FormTools.Color_FromHex("#6e6e6e")), rect7, format8)

        ' The date goes in the lower half, 10 px narrower than the name area.
        rect7 = New RectangleF(MyClass.C_Location.X + 10, MyClass.C_Location.Y + ModuleGlobal.MaskStyle.Head_Background_mi.Height / 2 + 3, b - 30, MaskStyle.Head_Background.Height / 2 - 10)
        ' The text starts white. If the helper reports black as the suitable foreground for the
        ' resource colour at threshold 196, the complement of white is used instead.
        TerminColor = SolvaNex.FormTools.Color_FromHex("#ffffff")
        If SolvaNex.FormTools.Color_GetBlackAsForeColor(C_Farbe, 196) Then
            TerminColor = SolvaNex.FormTools.Color_Komplementaerfarbe(TerminColor)
        End If

        ' The layout depends on column width. Below 100 px: the localized two-letter weekday, a
        ' line break, the first six characters of the short date and the two-digit year. From 100
        ' to 130 px: the full short date on the second line. Above 130 px: one line separated by "
        ' | ". The weekday key comes from the English enum name, e.g. "Mo".
        Select Case b
            Case Is < 100
                gr.DrawString(ModuleLokalisierung.i18n(MyClass.C_Datum.DayOfWeek.ToString.Substring(0, 2)) & vbNewLine & MyClass.C_Datum.ToShortDateString.Substring(0, 6) & MyClass.C_Datum.Year.ToString.Substring(2, 2), _
                              MaskStyle.Font(8), New SolidBrush(TerminColor), rect7, format8)
            Case 100 To 130
                gr.DrawString(ModuleLokalisierung.i18n(MyClass.C_Datum.DayOfWeek.ToString.Substring(0, 2)) & vbNewLine & MyClass.C_Datum.ToShortDateString, _
                              MaskStyle.Font(8), New SolidBrush(TerminColor), rect7, format8)

            Case Is > 130
                gr.DrawString(ModuleLokalisierung.i18n(MyClass.C_Datum.DayOfWeek.ToString.Substring(0, 2)) & " | " & MyClass.C_Datum.ToShortDateString, _
                              MaskStyle.Font(8), New SolidBrush(TerminColor), rect7, format8)

        End Select


    End Sub


    ''' <summary>
    ''' Same hour-plus-minutes formula as appointment placement. It depends on StdStartMtx from the
    ''' last Draw and on a two-digit short time format.
    ''' </summary>
    Private Function GetYFromDate(ByVal Datum As DateTime) As Int32

        Return _
            StdStartMtx(CInt(Int(Datum.ToShortTimeString.Substring(0, 2)))) _
            + (MyClass.C_HoeheStd / 60) _
            * Int(Datum.ToShortTimeString.Substring(3, 2))

    End Function

#End Region

    ''' <summary>
    ''' Copies most settings field by field. The appointment list, the StdStartMtx and YClickMatrix
    ''' arrays, the font and Tag are reference types, so both grids share them. Draw reallocates
    ''' YClickMatrix but writes into the shared StdStartMtx, so the hour positions always reflect
    ''' whichever grid drew last. TerminTextFont, the feature flags, RandLi and RandRe are not
    ''' copied and keep their defaults.
    ''' </summary>
    Public Function CloneMeTo() As Class_Termin_Grid
        Dim r As New Class_Termin_Grid
        With r
            .b = b
            .h = h
            .C_HoeheStd = C_HoeheStd
            .C_Farbe = C_Farbe
            .C_Location = C_Location
            ' Goes through the property setters, which store the values unchanged, just like the
            ' direct field assignments around it.
            .Ressource = C_Ressource
            .RessourceID = C_RessourceID
            .Datum = C_Datum
            .C_TermineVorhanden = C_TermineVorhanden
            .C_BalkenBreiteInProzentL = C_BalkenBreiteInProzentL
            .C_BalkenBreiteInProzentR = C_BalkenBreiteInProzentR
            .C_SpaltenTermine = C_SpaltenTermine
            .C_Start_Uhr = C_Start_Uhr
            .C_Ende_Uhr = C_Ende_Uhr
            .C_RasterInStunde = C_RasterInStunde
            .C_UhrAnzeigen = C_UhrAnzeigen
            .C_UhrzeitAnzahlInStunde = C_UhrzeitAnzahlInStunde
            .C_UeberschriftHoehe = C_UeberschriftHoehe
            .C_UeberschriftFont = C_UeberschriftFont
            .C_UeberschriftPosition = C_UeberschriftPosition
            .C_Mark = C_Mark
            .C_ZeigeDatum = C_ZeigeDatum
            .C_ZeigeRess = C_ZeigeRess
            .C_Farbverlauf = C_Farbverlauf
            .C_Style = C_Style
            .C_ErledigtAnzeigen = C_ErledigtAnzeigen
            .C_Tag = C_Tag
            ' Both grids now share one list. A Draw on either grid rewrites the same appointment
            ' entries, and ClearAllTermine empties them for both.
            .C_Termine = C_Termine
            .StdStartMtx = StdStartMtx
            .YClickMatrix = YClickMatrix
            .YClickCount = YClickCount

            ' Sets Tag a second time through the property; it holds the same value as the field
            ' copy above.
            .Tag = C_Tag

        End With
        Return r
    End Function

End Class
