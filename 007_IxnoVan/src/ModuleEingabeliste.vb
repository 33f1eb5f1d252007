' Fills a ComboBox or ListBox with entries read from an ini file and owner-draws those entries.
' initEingabeliste chooses the file and reads a count, then the numbered entries, and passes each
' raw string to initEingabezeile. initEingabezeile splits the string into text, a duration in the
' last parentheses and a trailing colour number, and adds a ClassEingabelisteItem to the control.
' drawEingabelisteItem is meant as a DrawItem handler and paints such an item as a colour swatch
' followed by its text.
#Region "Imports"
Imports System.IO
#End Region

Friend Module ModuleEingabeliste

#Region "Eingabeliste füllen"
    ''' <summary>
    ''' Methode zum Aufruf beim Start des Kalenders
    ''' </summary>
    Public Sub initEingabeliste(ByVal myListencontrol As ListControl)
        Dim EintragsAnzahl As Integer
        Dim strKomplett As String
        Dim dateipfad As String

        ' The lokaleEingabeliste flag chooses between the application directory and the directory
        ' configured through getListPath.
        If lokaleEingabeliste Then
            dateipfad = getAppPath() & "Eingabeliste.ini"
        Else
            dateipfad = getListPath() & "Eingabeliste.ini"
        End If

        ' If no separate list file exists, the Eingabeliste section of Kalender.ini in the
        ' application directory is used instead.
        If Not File.Exists(dateipfad) Then
            dateipfad = getAppPath() & "Kalender.ini"
        End If

        strKomplett = getSetting(dateipfad, "Eingabeliste", "Anzahl")
        ' A missing or non-numeric Anzahl leaves the control unchanged; otherwise keys Eintrag1 to
        ' EintragN are read in order.
        If strKomplett <> "" And IsNumeric(strKomplett) Then
            EintragsAnzahl = Integer.Parse(strKomplett)

            'Lesen der einzelnen Einträge und Einfügen in Eingabeliste
            For i As Integer = 1 To EintragsAnzahl
                strKomplett = getSetting(dateipfad, "Eingabeliste", "Eintrag" & CStr(i))
                initEingabezeile(myListencontrol, strKomplett)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Feststellen, in welchem Verzeichnis die Eingabeliste zu finden ist
    ''' </summary>
    Public Function getListPath() As String
        'Verzeichnis aus Kalender.ini lesen
        Dim strKomplett As String = getSetting(getAppPath() & "Kalender.ini", "Allgemein", "PfadEingabeliste")

        ' An empty setting falls back to the program's startup directory.
        If strKomplett.Trim() = "" Then
            strKomplett = Application.StartupPath()
        End If

        ' The trailing backslash lets callers append a file name directly.
        If Right(strKomplett, 1) <> "\" Then
            strKomplett = strKomplett & "\"
        End If

        Return strKomplett
    End Function

    Private Sub initEingabezeile(ByVal myListencontrol As ListControl, ByVal myText As String)
        Dim myEingabelisteItem As New ClassEingabelisteItem
        Dim klammerAuf, klammerZu As Integer
        Dim tmpText, tmpDauer, tmpFarbe As String
        Dim tmpFarbeZahl As Integer

        ' Only the last pair of parentheses counts. For example, "Kontrolle (30)255" gives "(" at
        ' 10 and ")" at 13, so the text is "Kontrolle", Dauer is "30" and Farbe is 255.
        klammerAuf = myText.LastIndexOf("(")
        klammerZu = myText.LastIndexOf(")")
        ' With no "(", or a ")" only before it (or none at all), the whole trimmed line becomes
        ' the text with duration "0".
        If klammerAuf < 0 OrElse klammerZu < klammerAuf Then
            'Kein Klammerausdruck vorhanden
            tmpDauer = "0"
            tmpText = myText.Trim()
            tmpFarbeZahl = -1   'Keine Farbe verwenden (nur im Ausnahmefall)
        Else
            'Klammerausdruck vorhanden
            tmpText = myText.Substring(0, klammerAuf).Trim
            tmpDauer = myText.Substring(klammerAuf + 1, klammerZu - klammerAuf - 1)
            tmpFarbe = myText.Substring(klammerZu + 1)
            If tmpFarbe <> "" And IsNumeric(tmpFarbe) Then
                tmpFarbeZahl = Integer.Parse(tmpFarbe)
            Else
                tmpFarbeZahl = -1   'Keine Farbe verwenden (nur im Ausnahmefall)
            End If
        End If

        myEingabelisteItem.Text = tmpText
        myEingabelisteItem.Dauer = tmpDauer
        myEingabelisteItem.Farbe = tmpFarbeZahl

        ' The exact type name is compared, so subclasses of ComboBox or ListBox receive no items.
        If myListencontrol.GetType.Name = "ComboBox" Then
            CType(myListencontrol, ComboBox).Items.Add(myEingabelisteItem)
        ElseIf myListencontrol.GetType.Name = "ListBox" Then
            CType(myListencontrol, ListBox).Items.Add(myEingabelisteItem)
        End If
    End Sub

    Public Sub drawEingabelisteItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
        Dim myGraphics As Graphics = e.Graphics
        Dim myBounds As Rectangle = e.Bounds
        Dim myIndex As Integer = e.Index
        Dim mySolidBrush, BrushTextColor As SolidBrush
        Dim myPen As Pen
        Dim myItem As ClassEingabelisteItem
        e.DrawBackground()

        ' Index is -1 when there is no item to draw, so only the background is painted.
        If myIndex < 0 Then Return

        ' sender is used late-bound for Items and Font, so it must be a list control holding
        ' ClassEingabelisteItem objects.
        myItem = CType(sender.Items.Item(myIndex), ClassEingabelisteItem)
        ' Farbe is read as a 32-bit ARGB value, and the default -1 gives opaque white.
        mySolidBrush = New System.Drawing.SolidBrush(Color.FromArgb(CType(myItem.Farbe, Integer)))
        myPen = New Pen(Color.Black, 1)

        'Schriftfarbe festlegen
        BrushTextColor = New SolidBrush(Color.FromKnownColor(KnownColor.MenuText))

        'Text ausgeben
        With myGraphics
            ' The text starts 20 px right of the item and is centred vertically in the item
            ' height.
            .DrawString(myItem.ToString(), sender.Font, BrushTextColor, CSng(myBounds.Left + 20), myBounds.Top + (myBounds.Height - sender.Font.GetHeight) / 2)
            ' The swatch is 10 px wide and inset 2 px. For a 16 px item it is 12 px high, and the
            ' 11 px wide frame around it is 13 px high.
            .FillRectangle(mySolidBrush, CType(myBounds.Left + 2, Integer), CType(myBounds.Top + 2, Integer), 10, CType(myBounds.Height - 4, Integer))
            .DrawRectangle(myPen, New Rectangle(CType(myBounds.Left + 1, Integer), CType(myBounds.Top + 1, Integer), 11, CType(myBounds.Height - 3, Integer)))
        End With
        ' The brushes and pen are created anew on each call and disposed here.
        BrushTextColor.Dispose()
        mySolidBrush.Dispose()
        myPen.Dispose()

    End Sub
#End Region
End Module
