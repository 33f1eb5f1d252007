''' <summary>
''' Holds one calendar appointment: start and end, text, colour, done and reminder flags, patient
''' and web fields, and two ordered lists of resource IDs. It also paints the appointment as a
''' coloured box on a Graphics surface. LocationStart, LocationEnde, Width and Height are public and
''' must be set before Draw and IsClicked, which only read them. Resource IDs are resolved through
''' getRessourceZuID, and the first entry of Ressourcen decides whether the appointment counts as
''' primary; that choice drives the colour, the resource text and isVorhanden. ClassTerminCollection
''' stores appointments without duplicate IDs, and ClassTerminComparer orders them by start and then
''' by length.
''' </summary>
Public Class ClassTermin
    Implements ICloneable

    Private DatumVon As Date
    Private DatumBis As Date
    Private Text As String
    Private ID As Integer
    ''' <summary>
    ''' Colour value handed to Color.FromArgb. The constructor sets it to -1, and for a primary
    ''' appointment -1 makes Draw use the resource colour instead.
    ''' </summary>
    Private Farbe As Long
    ''' <summary>
    ''' IDs of the resources the appointment is booked on. Index 0 decides isPrimary, so Draw and
    ''' getEintragListe need this list to be non-empty.
    ''' </summary>
    Private Ressourcen As ArrayList
    ''' <summary>
    ''' IDs of primary resources. They are read for colour, the resource text and isVorhanden only
    ''' when the first resource is not primary.
    ''' </summary>
    Private primaryRessourcen As ArrayList

    ''' <summary>
    ''' Kept at 0 or 1 by setErledigt and setDone. Draw shows it as a red or green corner only while
    ''' ErledigtAnzeigen is set.
    ''' </summary>
    Private erledigt As Integer
    Private c_ErledigtAnzeigen As Boolean = False

    ''' <summary>
    ''' Kept at 0 or 1 by setErinnern and setReminder, in the same way as erledigt.
    ''' </summary>
    Private erinnern As Integer
    Private erinnernZeit As Integer
    Private wiederErinnernZeit As Integer
    ''' <summary>
    ''' Size in pixels of the painted box, read by Draw, IsClicked, Breite and Hoehe.
    ''' </summary>
    Public Width As Integer
    Public Height As Integer

    ''' <summary>
    ''' Top-left corner of the box. LocationEnde is read only for the red cross drawn over
    ''' web-deleted appointments.
    ''' </summary>
    Public LocationStart As Point
    Public LocationEnde As Point

    Private i_PosSpalte As Integer

    Private TextFont As Font

    Private c_istFeiertag As Boolean = False

    Private c_highlite As Boolean = False
    Private c_PatID_AIS As String = "-1"
    Private c_PatName_Text As String = ""
    Private bPrivat As Boolean = False
    Private sOutlookID As String = ""
    Private dLastChange As Date
    ''' <summary>
    ''' Works like Highlite: it causes a red frame on the next Draw and is cleared there.
    ''' </summary>
    Public Marker As Boolean = False

    Public txtPriRess As String '32,22,10 - Ressourcen - in XML-Sheme
    Public txtRess As String '32,22,10 - Ressourcen - in XML-Sheme

    Public isWebTermin As Boolean = False
    Public PatWebID As String = ""
    Public WebID As Integer = -1
    Public WebDeleted As Boolean = False

    Public isOption1 As Boolean = False

    ''' <summary>
    ''' Shallow copy. The clone shares the Ressourcen and primaryRessourcen lists and the font with
    ''' the original, so adding a resource to one changes the other.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return MemberwiseClone()
    End Function

    ''' <summary>
    ''' Starts with empty resource lists, Farbe -1, not done and no reminder. The Verdana font is
    ''' replaced on the first Draw.
    ''' </summary>
    Public Sub New() ' Empty constructor.

        'Initial constructor - Setting unknown values
        Ressourcen = New ArrayList
        primaryRessourcen = New ArrayList
        Text = ""
        Farbe = -1
        erledigt = 0
        erinnern = 0
        TextFont = New Font("Verdana", 10, FontStyle.Regular, GraphicsUnit.Point)
        i_PosSpalte = 0

    End Sub
    ''' <summary>
    ''' After this call both resource lists are Nothing. Any member that reads them, such as
    ''' countRessourcen, isPrimary or Draw, then throws NullReferenceException.
    ''' </summary>
    Public Sub disposeRes()
        Ressourcen = Nothing
        primaryRessourcen = Nothing
    End Sub

    Public Property LastChange() As Date
        Get
            Return Me.dLastChange
        End Get
        Set(ByVal value As Date)
            Me.dLastChange = value
        End Set
    End Property

    Public Property OutlookID() As String
        Get
            Return Me.sOutlookID
        End Get
        Set(ByVal value As String)
            Me.sOutlookID = value
        End Set
    End Property

    Public Property PrivatPatient() As Boolean
        Get
            Return Me.bPrivat
        End Get
        Set(ByVal value As Boolean)
            Me.bPrivat = value
        End Set
    End Property

    Public Property PatName_text() As String
        Get
            Return Me.c_PatName_Text
        End Get
        Set(ByVal value As String)
            Me.c_PatName_Text = value
        End Set
    End Property
    Public Property Pat_NR_AIS() As String
        Get
            Return Me.c_PatID_AIS
        End Get
        Set(ByVal value As String)
            Me.c_PatID_AIS = value
        End Set
    End Property

    ''' <summary>
    ''' Draw clears this flag right after painting the red frame, so the highlight lasts for one
    ''' repaint only.
    ''' </summary>
    Public Property Highlite() As Boolean
        Get
            Return Me.c_highlite
        End Get
        Set(ByVal value As Boolean)
            Me.c_highlite = value

        End Set
    End Property


    Public Property istFeiertag() As Boolean
        Get
            Return Me.c_istFeiertag
        End Get
        Set(ByVal value As Boolean)
            Me.c_istFeiertag = value
        End Set
    End Property
    Public Property Font() As Font
        Get
            Return TextFont
        End Get
        Set(ByVal value As Font)
            TextFont = value
        End Set
    End Property

    Public Property ErledigtAnzeigen() As Boolean
        Get
            Return Me.c_ErledigtAnzeigen
        End Get
        Set(ByVal value As Boolean)
            Me.c_ErledigtAnzeigen = value
        End Set
    End Property

    Public Property PosSpalte() As Integer
        Get
            Return i_PosSpalte
        End Get
        Set(ByVal value As Integer)
            Me.i_PosSpalte = value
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
        Set(ByVal value As Point)
            LocationStart = value
        End Set
    End Property

    Public Property PositionEnde() As Point
        Get
            Return LocationEnde
        End Get
        Set(ByVal value As Point)
            LocationEnde = value
        End Set
    End Property


    ''' <summary>
    ''' Borders do not count because both comparisons are strict. With LocationStart (10,20), Width
    ''' 100 and Height 50, the points (10,30) and (110,30) miss, while (11,30) hits.
    ''' </summary>
    Public Function IsClicked(ByVal MouseClickLocation As Point) As Boolean
        Dim Clicked As Boolean = False

        If MouseClickLocation.X > LocationStart.X And MouseClickLocation.X < LocationStart.X + Width Then
            If MouseClickLocation.Y > LocationStart.Y And MouseClickLocation.Y < LocationStart.Y + Height Then
                Clicked = True
            End If
        End If

        Return Clicked

    End Function
    ''' <summary>
    ''' Paints in order the background, an optional highlight frame, status corners, text and the
    ''' web-deleted cross. res is the resource column being drawn; besides the Farbe -1 fallback, it
    ''' matters only when the appointment is not primary.
    ''' </summary>
    Public Sub Draw(ByVal gr As Graphics, ByVal res As ClassRessource)


        '############################################################################################
        '### Define Styles
        '############################################################################################
        Dim StyleHG As Color = ModuleGlobal.MaskStyle.Color_Termin_HG
        ' Overwrites the stored font on every call, so a value set through the Font property lasts
        ' only until the next Draw.
        Me.TextFont = ModuleGlobal.MaskStyle.Font(ModuleGlobal.Termin_FontSize)


        Dim StyleHG_TRes As Color

        ' A primary appointment uses its own Farbe, or res's colour when Farbe is -1. Otherwise
        ' the first resource's colour is used, except in that resource's own column with at most
        ' one primary resource, where the first primary resource's colour is used. That case needs
        ' at least one primary resource, or itemPrimaryRessource throws before the Try.
        If isPrimary() Then
            If getFarbe() = -1 Then
                StyleHG_TRes = Color.FromArgb(res.getFarbe)
            Else
                StyleHG_TRes = Color.FromArgb(getFarbe)
            End If

        Else
            Dim rs As ClassRessource = getRessourceZuID(Me.itemRessource(0))
            If rs.isEqual(res) Then
                If countPrimaryRessourcen() > 1 Then
                    StyleHG_TRes = Color.FromArgb(rs.getFarbe)
                Else
                    StyleHG_TRes = Color.FromArgb(getRessourceZuID(itemPrimaryRessource(0)).getFarbe)
                End If
            Else
                StyleHG_TRes = Color.FromArgb(rs.getFarbe)
            End If
        End If
        StyleHG = StyleHG_TRes
        Dim StylePinsel As New SolidBrush(Color.Black)
        Dim StyleRand As New Pen(StyleHG_TRes, 1)
        Dim StyleSelectedRand As New Pen(Color.Gray, 5)
        Dim objStringFormat As New System.Drawing.StringFormat _
           (StringFormatFlags.NoClip)

        '############################################################################################
        '### Define Coordinates
        '############################################################################################
        Dim rect As Rectangle = New Rectangle(LocationStart.X, LocationStart.Y, Width, Height)
        Dim rectg As RectangleF
        ' A box starting above the visible area is painted from y 0 with the full Height. For Y
        ' -30 and Height 100 it spans 0 to 100 instead of -30 to 68.
        If LocationStart.Y < 0 Then
            rectg = New RectangleF(LocationStart.X, 0, Width, Height)
        Else
            rectg = New RectangleF(LocationStart.X, LocationStart.Y, Width, Height - 2)
        End If

        '############################################################################################
        '### Draw Rectangle if Done_showing 
        '############################################################################################
        Dim f As Single = 0.975
        ' Alpha is 255 * f rounded to Integer: 249 normally, and 128 for web-deleted appointments,
        ' which makes those half transparent.
        If WebDeleted Then f = 0.5

        Dim Brush As SolidBrush = New System.Drawing.SolidBrush( _
                    Color.FromArgb(255 * f, StyleHG_TRes.R, StyleHG_TRes.G, StyleHG_TRes.B))

        gr.FillRectangle(Brush, rectg)
        Brush.Dispose()

        '############################################################################################
        '### Draw Rectangle HighlightClicked 
        '############################################################################################

        Try
            ' Any exception from here on is swallowed. It ends the frame, markers and text for
            ' this appointment, while the background already painted stays.
            If (c_highlite Or Me.Marker) Then
                gr.DrawRectangle(New Pen(Color.Red, 6), rectg.X, rectg.Y, rectg.Width, rectg.Height)
                c_highlite = False
                Me.Marker = False
            End If
            '############################################################################################

            rect = New Rectangle(LocationStart.X + Width - MaskStyle.Termin_Ampel_privat.Width + 4, LocationStart.Y, _
            MaskStyle.Termin_Ampel_privat.Width, MaskStyle.Termin_Ampel_privat.Height)

            rectg = New RectangleF(LocationStart.X + Width - 14, LocationStart.Y + Height - 14, 14, 12)

            Dim p(2) As Point

            ' Right triangle with 10-pixel legs in the bottom-right corner, 2 pixels in from the
            ' right and 4 up from the bottom. The web marker mirrors it at the bottom left, and
            ' the private marker sits at the top left.
            p(0) = New Point(LocationStart.X + Width - 12, LocationStart.Y + Height - 4)
            p(1) = New Point(LocationStart.X + Width - 2, LocationStart.Y + Height - 4)
            p(2) = New Point(LocationStart.X + Width - 2, LocationStart.Y + Height - 4 - 10)

            If Me.ErledigtAnzeigen Then

                ' Red while not done, green once done.
                If Me.erledigt = 0 Then
                    gr.FillPolygon(System.Drawing.Brushes.Red, p)
                Else
                    gr.FillPolygon(System.Drawing.Brushes.Green, p)

                End If
            End If
            If isWebTermin Then
                Dim pw(2) As Point
                pw(0) = New Point(LocationStart.X + 12, LocationStart.Y + Height - 4)
                pw(1) = New Point(LocationStart.X + 2, LocationStart.Y + Height - 4)
                pw(2) = New Point(LocationStart.X + 2, LocationStart.Y + Height - 14)

                gr.FillPolygon(System.Drawing.Brushes.Blue, pw)

            End If
            If bPrivat Then
                Dim privPIC(2) As Point
                privPIC(0) = New Point(LocationStart.X + 2, LocationStart.Y + 2)
                privPIC(1) = New Point(LocationStart.X + 2, LocationStart.Y + 12)
                privPIC(2) = New Point(LocationStart.X + 12, LocationStart.Y + 2)

                Dim bg As Color = SolvaNex.FormTools.Color_FromHex("#6e6e6e")
                gr.FillPolygon(New System.Drawing.SolidBrush(Color.Gold), privPIC)
                gr.DrawPolygon(New Pen(bg), privPIC)

            End If
            '############################################################################################

            Dim anzeigeText As String = ""
            ' A patient name that is not blank goes on its own line above the appointment text.
            If c_PatName_Text.Trim.Length > 0 Then anzeigeText = anzeigeText & c_PatName_Text & vbNewLine

            anzeigeText = anzeigeText & Me.Text & vbNewLine

            ' White by default. The global Termin_ForecolorIsBlack setting forces black. Otherwise
            ' Color_GetBlackAsForeColor, given the background and 196, decides whether white is
            ' replaced by what Color_Komplementaerfarbe returns for it.
            Dim fc As Color = Color.White
            If ModuleGlobal.Termin_ForecolorIsBlack Then
                fc = Color.Black
            Else
                If SolvaNex.FormTools.Color_GetBlackAsForeColor(StyleHG_TRes, 196) Then
                    fc = SolvaNex.FormTools.Color_Komplementaerfarbe(fc)
                End If
            End If

            ' The text area is inset 10 pixels on each side so it clears the corner triangles.
            rectg = New RectangleF(LocationStart.X + 10, LocationStart.Y, Width - 20, Height - 2)
            gr.DrawString(anzeigeText, MaskStyle.Font(ModuleGlobal.Termin_FontSize), New SolidBrush(fc), rectg)
            If WebDeleted Then
                ' Two red diagonals between LocationStart and LocationEnde, inset 15 pixels
                ' sideways, form an X over the box.
                gr.DrawLine(New Pen(Color.Red, 3), LocationStart.X + 15, LocationStart.Y + 5, LocationEnde.X - 15, LocationEnde.Y - 6)
                gr.DrawLine(New Pen(Color.Red, 3), LocationStart.X + 15, LocationEnde.Y - 6, LocationEnde.X - 15, LocationStart.Y + 5)

            End If
        Catch ex As Exception

        End Try
    End Sub
#Region "Getter Setter"
    Public Function getDatumBis() As Date
        Return DatumBis
    End Function

    Public Sub setDatumBis(ByVal newValue As Date)
        DatumBis = newValue
    End Sub

    Public Function getDatumVon() As Date
        Return DatumVon
    End Function

    Public Sub setDatumVon(ByVal newValue As Date)
        DatumVon = newValue
    End Sub

    Public Function getFarbe() As Long
        Return Farbe
    End Function

    Public Sub setFarbe(ByVal newValue As Long)
        Farbe = newValue
    End Sub

    Public Function getID() As Integer
        Return ID
    End Function

    Public Sub setID(ByVal newValue As Integer)
        ID = newValue
    End Sub

    Public Function getText() As String
        Return Text
    End Function

    Public Sub setText(ByVal newValue As String)
        Text = newValue

    End Sub

    Public Function getErledigt() As Integer
        Return erledigt
    End Function

    ''' <summary>
    ''' Normalises to 0 or 1: 5 becomes 1, while 0 and -3 become 0.
    ''' </summary>
    Public Sub setErledigt(ByVal newValue As Integer)
        If newValue > 0 Then
            erledigt = 1
        Else
            erledigt = 0
        End If
    End Sub
    Public Sub setDone(ByVal newValue As Boolean)
        If newValue Then
            erledigt = 1
        Else
            erledigt = 0
        End If

    End Sub
    Public Function isDone() As Boolean
        If erledigt > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function getErinnern() As Integer
        Return erinnern
    End Function

    Public Sub setErinnern(ByVal newValue As Integer)
        If newValue > 0 Then
            erinnern = 1
        Else
            erinnern = 0
        End If
    End Sub
    Public Sub setReminder(ByVal newValue As Boolean)
        If newValue Then
            erinnern = 1
        Else
            erinnern = 0
        End If
    End Sub
    Public Function isReminder() As Boolean
        If erinnern > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function getErinnernZeit() As Integer
        Return erinnernZeit
    End Function
    Public Sub setErinnernZeit(ByVal newValue As Integer)
        erinnernZeit = newValue
    End Sub

    Public Function getWiederErinnernZeit() As Integer
        Return wiederErinnernZeit
    End Function
    Public Sub setWiederErinnernZeit(ByVal newValue As Integer)
        wiederErinnernZeit = newValue
    End Sub

#End Region
    ''' <summary>
    ''' The comparison methods and ClassTerminComparer cast to ClassSerienTermin whenever this
    ''' returns True. A True result from any other type therefore makes those casts throw.
    ''' </summary>
    Public Overridable Function istSerie() As Boolean
        Return False

    End Function

    ''' <summary>
    ''' An ID already present is ignored, so each ID appears at most once in order of first
    ''' insertion. That order matters because index 0 decides isPrimary.
    ''' </summary>
    Public Sub addRessource(ByVal newResID As Integer)
        If Not Ressourcen.Contains(newResID) Then
            Ressourcen.Add(newResID)
        End If
    End Sub
    ''' <summary>
    ''' Does nothing when the ID is not in the list.
    ''' </summary>
    Public Sub removeRessource(ByVal remResID As Integer)
        Ressourcen.Remove(remResID)
    End Sub


    Public Function countRessourcen() As Integer
        Return Ressourcen.Count
    End Function
    ''' <summary>
    ''' An index outside 0 to countRessourcen - 1 throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Function itemRessource(ByVal index As Integer) As Integer
        Return Ressourcen(index)
    End Function
    Public Sub clearRessourcen()
        Ressourcen.Clear()


    End Sub

    ''' <summary>
    ''' Same duplicate check as addRessource, applied to the primary list.
    ''' </summary>
    Public Sub addPrimaryRessource(ByVal newResID As Integer)
        If Not primaryRessourcen.Contains(newResID) Then
            primaryRessourcen.Add(newResID)
        End If
    End Sub
    Public Sub removePrimaryRessource(ByVal remResID As Integer)
        primaryRessourcen.Remove(remResID)
    End Sub


    Public Function countPrimaryRessourcen() As Integer
        Return primaryRessourcen.Count
    End Function
    Public Function itemPrimaryRessource(ByVal index As Integer) As Integer
        Return primaryRessourcen(index)
    End Function
    Public Sub clearPrimaryRessourcen()
        primaryRessourcen.Clear()


    End Sub

    Public Function isVorhanden(ByVal res As ClassRessource) As Boolean
        Return isVorhanden(res.getID)
    End Function
    Public Function isVorhanden(ByVal resID As Integer) As Boolean
        'Gibt True zurück, falls eine Ressource im Termin auf den übergebenen Wert der 
        'ResourceID zeigt - False sonst
        Dim i As Integer
        For i = 0 To countRessourcen() - 1
            If itemRessource(i) = resID Then
                Return True
            End If
        Next

        ' For a primary appointment only Ressourcen is searched. For a non-primary one, an ID in
        ' primaryRessourcen matches as well.
        If Not Me.isPrimary Then
            For i = 0 To countPrimaryRessourcen() - 1
                If itemPrimaryRessource(i) = resID Then
                    Return True
                End If
            Next

        End If

        Return False

    End Function

    ''' <summary>
    ''' Identity is by ID alone, so two distinct objects with the same ID are equal.
    ''' ClassTerminCollection.Add relies on this to drop duplicates.
    ''' </summary>
    Public Function isEqual(ByVal ter As ClassTermin) As Boolean
        If getID() = ter.getID Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Decided by the first entry of Ressourcen alone. With an empty list, itemRessource throws
    ''' instead of returning False.
    ''' </summary>
    Public Function isPrimary() As Boolean


        Return getRessourceZuID(itemRessource(0)).isPrimary

    End Function
    ''' <summary>
    ''' Shows the text, start, end and the number of resources rather than their names, each on its
    ''' own line. The labels go through i18n.
    ''' </summary>
    Public Overrides Function ToString() As String

        Dim ret As String = ModuleLokalisierung.i18n("Date: ") & Me.getText & vbNewLine
        ret = ret & ModuleLokalisierung.i18n("from: ") & getDatumVon() & vbNewLine
        ret = ret & ModuleLokalisierung.i18n(" till: ") & getDatumBis() & vbNewLine
        ret = ret & ModuleLokalisierung.i18n("with: ") & Me.countRessourcen & vbNewLine

        Return ret

    End Function
    Public Function getEintragKartei() As String
        Return Me.getEintragKartei(False, False)

    End Function

    ''' <summary>
    ''' Builds one line from the first row of getEintragListe; the text column e(2) is left out. A
    ''' series drops the "from:" label. With alsDauer the result reads "from: &lt;start&gt; 90 min.
    ''' : &lt;resources&gt;".
    ''' </summary>
    Public Function getEintragKartei(ByVal alsDauer As Boolean, ByVal nurUhrzeit As Boolean) As String
        Dim ret As String = ""
        Dim lst As ArrayList = Me.getEintragListe(alsDauer, nurUhrzeit)
        Dim e As String() = lst.Item(0)
        If Me.istSerie Then
            ret = e(0) & " " & e(1) & " : " & e(3)
        Else

            If alsDauer Then
                ret = ModuleLokalisierung.i18n("from: ") & e(0) & " " & e(1) & " : " & e(3)
            Else
                ret = ModuleLokalisierung.i18n("from: ") & e(0) & ModuleLokalisierung.i18n(" till: ") & e(1) & " : " & e(3)

            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Returns rows of four strings (start, end or duration, text line, resources), one row per
    ''' line of the appointment text.
    ''' </summary>
    Public Overridable Function getEintragListe(ByVal alsDauer As Boolean, ByVal nurUhrzeit As Boolean) As ArrayList
        Dim pos As Integer

        Dim x(3) As String
        Dim eliste As New ArrayList
        Dim res As ClassRessource
        Dim resP As ClassRessource

        x(0) = Format(Me.getDatumVon, "dd.MM.yyyy HH:mm")

        If alsDauer Then
            ' Minutes from start to end, so 09:00 to 10:30 gives "90" followed by the localised "
            ' min.".
            x(1) = DateDiff(DateInterval.Minute, Me.getDatumVon, Me.getDatumBis) & ModuleLokalisierung.i18n(" min.")
        Else
            If nurUhrzeit Then
                x(1) = Format(Me.getDatumBis, "HH:mm")
            Else
                x(1) = Format(Me.getDatumBis, "dd.MM.yyyy HH:mm")

            End If
        End If

        Dim mtext As String = Me.getText
        x(3) = ""


        ' If the first resource is primary, all Ressourcen names are joined. Otherwise the primary
        ' names are joined and the first resource follows in parentheses, as in "A, B (C)". The
        ' Substring drops the trailing ", " and throws when nothing was joined.
        res = getRessourceZuID(Me.itemRessource(0))
        If res.isPrimary Then

            For pos = 0 To Me.countRessourcen - 1
                res = getRessourceZuID(Me.itemRessource(pos))
                x(3) = x(3) & res.getName & ", "
            Next
            x(3) = x(3).Substring(0, x(3).Length - 2)
        Else
            For pos = 0 To Me.countPrimaryRessourcen - 1
                resP = getRessourceZuID(Me.itemPrimaryRessource(pos))
                x(3) = x(3) & resP.getName & ", "
            Next
            x(3) = x(3).Substring(0, x(3).Length - 2)
            x(3) = x(3) & " (" & res.getName & ")"

        End If

        ' Each line before the last becomes a row holding a clone of x, so later changes to x do
        ' not alter it. Only the first row keeps start, end and resources, and the +2 skips CR LF.
        ' For "A" & vbNewLine & "B" with patient "P", the rows are {start, end, "A", res} and {"",
        ' "", "P B", ""}.
        While mtext.IndexOf(vbNewLine) >= 0
            x(2) = mtext.Substring(0, mtext.IndexOf(vbNewLine))
            eliste.Add(x.Clone)
            x(0) = ""
            x(1) = ""
            mtext = mtext.Substring(mtext.IndexOf(vbNewLine) + 2)
            x(3) = ""
        End While
        ' The patient name is prefixed only to the last line; with a blank name that line starts
        ' with a space. The last row adds x itself, since x is not changed afterwards.
        x(2) = Me.PatName_text.Trim() & " " & mtext
        eliste.Add(x)


        Return eliste

    End Function

    Public Function getEintragListeKurz() As String
        Return Me.getEintragListeKurz(False, False)
    End Function
    ''' <summary>
    ''' Flattens the first row as text, start, end, resources. For multi-line text only the first
    ''' line appears, without the patient name.
    ''' </summary>
    Public Function getEintragListeKurz(ByVal alsDauer As Boolean, ByVal nurUhrzeit As Boolean) As String
        Dim ret As String = ""

        Dim eliste As ArrayList = Me.getEintragListe(alsDauer, nurUhrzeit)
        Dim x() As String = eliste(0)
        ret = x(2) & ", " & x(0) & ", " & x(1) & ", " & x(3)

        Return ret
    End Function

    'Überschreibbare Funktion isAfter
    'So kann man bei virtuellen Terminen die Überlappungsverprüfungen verdrehen :)
    Public Overridable Function isAfter(ByVal Referenztermin As ClassTermin, ByVal Referenzdatum As Date) As Boolean
        If Referenztermin.istSerie Then
            ' For a series, only the time of day of its end is compared with this start, and only
            ' if findetStattAm accepts this appointment's date. Otherwise the result is False.
            If CType(Referenztermin, ClassSerienTermin).findetStattAm(Me.getDatumVon.Date) Then
                If DateDiff(DateInterval.Minute, TimeValue(CStr(Referenztermin.getDatumBis)), TimeValue(CStr(Me.getDatumVon)), vbSunday, vbFirstJan1) >= 0 Then
                    isAfter = True
                Else
                    isAfter = False
                End If
            Else
                Return False
            End If

        Else
            ' Touching counts as after. A reference ending at 10:00 and this appointment starting
            ' at 10:00 differ by 0 minutes, giving True, so isOverlapping returns False.
            If DateDiff(DateInterval.Minute, Referenztermin.getDatumBis, Me.getDatumVon, vbSunday, vbFirstJan1) >= 0 Then
                isAfter = True
            Else
                isAfter = False
            End If
        End If

    End Function
    ''' <summary>
    ''' Mirror of isAfter: True when this appointment ends at or before the reference starts. For a
    ''' series, the time of day of this end is compared with the series start, checked on this
    ''' appointment's end day.
    ''' </summary>
    Public Overridable Function isBefore(ByVal Referenztermin As ClassTermin, ByVal Referenzdatum As Date) As Boolean
        If Referenztermin.istSerie Then

            If CType(Referenztermin, ClassSerienTermin).findetStattAm(Me.getDatumBis.Date) Then
                If DateDiff(DateInterval.Minute, TimeValue(CStr(Me.getDatumBis)), TimeValue(CStr(Referenztermin.getDatumVon)), vbSunday, vbFirstJan1) >= 0L Then
                    isBefore = True
                Else
                    isBefore = False
                End If
            Else
                Return False
            End If

        Else
            If DateDiff(DateInterval.Minute, Me.getDatumBis, Referenztermin.getDatumVon, vbSunday, vbFirstJan1) >= 0 Then
                isBefore = True
            Else
                isBefore = False
            End If
        End If
    End Function
    ''' <summary>
    ''' Two appointments overlap unless one lies wholly after or wholly before the other. Subclasses
    ''' that override isAfter or isBefore change this result as well. A series reference that occurs on
    ''' neither the start nor the end day of this appointment does not overlap it.
    ''' </summary>
    Public Overridable Function isOverlapping(ByVal Referenztermin As ClassTermin, ByVal Referenzdatum As Date) As Boolean
        ' Example: this 09:00 to 10:00 against a reference 09:30 to 11:00. isAfter gets -120
        ' minutes and isBefore gets -30, both False, so the result is True.
        If Me.isAfter(Referenztermin, Referenzdatum) Then Return False
        If Me.isBefore(Referenztermin, Referenzdatum) Then Return False
        If Referenztermin.istSerie AndAlso Not CType(Referenztermin, ClassSerienTermin).findetStattAm(Me.getDatumVon.Date) AndAlso Not CType(Referenztermin, ClassSerienTermin).findetStattAm(Me.getDatumBis.Date) Then Return False

        Return True
    End Function
    Public Overridable Function isValidAt(ByVal zeitpunkt As Date) As Boolean
        ' Compares calendar days only, inclusive at both ends, so 23:00 to 01:00 the next day is
        ' valid on both days.
        If Me.getDatumVon.Date <= zeitpunkt.Date _
         And zeitpunkt.Date <= Me.getDatumBis.Date Then
            Return True
        Else
            Return False
        End If

    End Function


End Class

''' <summary>
''' Appointment list on CollectionBase that refuses a second appointment with an ID already present.
''' Bad indexes or unknown items are reported with a message box instead of an exception.
''' </summary>
Public Class ClassTerminCollection
    Inherits CollectionBase
    Implements ICloneable

    Public Sub New() ' Empty constructor.
    End Sub

    ''' <summary>
    ''' MemberwiseClone copies only the reference to CollectionBase's inner list, so the clone and
    ''' the original share their items and an Add or Remove affects both.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return Me.MemberwiseClone
    End Function

    Sub Add(ByVal aTermin As ClassTermin)
        'Prüfen, ob der Termin bereits enthalten ist
        'falls nicht - hinzufügen
        Dim i As Integer


        ' Linear search by ID through isEqual. A duplicate is dropped silently, and the
        ' appointment added first with that ID stays.
        For i = 0 To List.Count - 1
            Dim aT As ClassTermin = CType(List.Item(i), ClassTermin)
            If aT.isEqual(aTermin) Then
                Exit Sub
            End If
        Next

        List.Add(aTermin)

    End Sub


    Sub Remove(ByVal index As Integer)
        ' An out-of-range index only shows a message box and leaves the list unchanged; the caller
        ' gets no exception or result to check.
        If index > Count - 1 Or index < 0 Then
            System.Windows.Forms.MessageBox.Show("Ungültiger Index!", "ClassTerminCollection Remove(index)")
        Else
            List.RemoveAt(index)
        End If
    End Sub

    Sub Remove(ByVal aTermin As ClassTermin)
        ' IndexOf uses Equals, which ClassTermin does not override. For it only the same instance
        ' is found, unlike Add's match by ID.
        If (List.IndexOf(aTermin) = -1) Then
            System.Windows.Forms.MessageBox.Show("Ungültiger Termin!", "ClassTerminCollection Remove(ClassTermin)")
        Else
            List.Remove(aTermin)
        End If
    End Sub

    ''' <summary>
    ''' The getter returns a new, empty ClassTermin (ID 0, no resources) when the index is invalid
    ''' or the cast fails, so a miss looks like an entry, and isPrimary or Draw on it throw. The
    ''' setter skips Add's duplicate-ID check.
    ''' </summary>
    Default Property Item(ByVal index As Integer) As ClassTermin
        Get
            Dim aTermin As ClassTermin
            Try
                aTermin = CType(List(index), ClassTermin)
            Catch ex As Exception
                aTermin = New ClassTermin
            End Try

            Return aTermin
        End Get
        Set(ByVal Value As ClassTermin)
            List(index) = Value
        End Set
    End Property
End Class
''' <summary>
''' Sorts appointments ascending by start and, at equal start, longer ones first.
''' </summary>
Public Class ClassTerminComparer
    Implements IComparer

    Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim Bild1 As ClassTermin = CType(x, ClassTermin)
        Dim Bild2 As ClassTermin = CType(y, ClassTermin)


        Dim dif As Double
        ' A series is compared by time of day only, through TimeValue. If findetStattAm rejects the
        ' single appointment's start, dif is set to -1 or 1 so that the single appointment sorts
        ' before the series.
        If Bild1.istSerie Then
            If Bild2.istSerie Then
                dif = DateDiff(DateInterval.Minute, TimeValue(CStr(Bild1.getDatumVon)), TimeValue(CStr(Bild2.getDatumVon)), vbSunday, vbFirstJan1)
            Else
                If CType(Bild1, ClassSerienTermin).findetStattAm(Bild2.getDatumVon) Then
                    dif = DateDiff(DateInterval.Minute, TimeValue(CStr(Bild1.getDatumVon)), TimeValue(CStr(Bild2.getDatumVon)), vbSunday, vbFirstJan1)
                Else
                    dif = -1
                End If
            End If


        Else
            If Bild2.istSerie Then
                If CType(Bild2, ClassSerienTermin).findetStattAm(Bild1.getDatumVon) Then
                    dif = DateDiff(DateInterval.Minute, TimeValue(CStr(Bild1.getDatumVon)), TimeValue(CStr(Bild2.getDatumVon)), vbSunday, vbFirstJan1)
                Else
                    dif = 1
                End If

            Else
                dif = DateDiff(DateInterval.Minute, Bild1.getDatumVon, Bild2.getDatumVon, vbSunday, vbFirstJan1)
            End If
        End If

        ' With equal starts the longer one goes first: d1 60 and d2 30 give dif 30, returned as
        ' -30, so x sorts before y. A series duration uses time of day only.
        If dif = 0 Then
            Dim d1 As Long
            If Bild1.istSerie Then
                d1 = DateDiff(DateInterval.Minute, TimeValue(CStr(Bild1.getDatumVon)), TimeValue(CStr(Bild1.getDatumBis)), vbSunday, vbFirstJan1)
            Else
                d1 = DateDiff(DateInterval.Minute, Bild1.getDatumVon, Bild1.getDatumBis, vbSunday, vbFirstJan1)

            End If

            Dim d2 As Long
            If Bild2.istSerie Then
                d2 = DateDiff(DateInterval.Minute, TimeValue(CStr(Bild2.getDatumVon)), TimeValue(CStr(Bild2.getDatumBis)), vbSunday, vbFirstJan1)
            Else
                d2 = DateDiff(DateInterval.Minute, Bild2.getDatumVon, Bild2.getDatumBis, vbSunday, vbFirstJan1)

            End If

            dif = d1 - d2 'je länger desto nach vorne
        End If


        ' DateDiff(a, b) is b minus a, so a positive dif means x starts earlier. Negating it puts
        ' the earlier one first: x at 09:00 and y at 10:00 give dif 60 and return -60.
        Return CInt(dif * -1)
    End Function

End Class
