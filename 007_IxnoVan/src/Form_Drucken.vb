' Runs the print dialog for the calendar: the user checks resources, picks how many days each
' printed calendar covers, a rows-by-columns layout per sheet, a start date and a number of
' calendars, then previews or prints. On load the form saves FormKalenderV2's display settings
' into the *_s fields, and on close it writes them back, because printing overwrites those same
' settings. Button2_Click points FormKalenderV2 at the selection, works out the start date and
' page count, and hands off to PrintNow. PrintDocument_PrintPage then redraws the calendar once
' per grid cell and scales each image onto the sheet.
Imports System.Drawing.Printing

Public Class Form_Drucken

    Private MyStyle As Class_FormStyle
    ''' <summary>
    ''' Layout code "RRCC": the first two digits are the number of rows, the last two the number of
    ''' columns. For example, "0203" gives 2 rows of 3 calendars each. It is set by the p_XXXX click
    ''' handlers.
    ''' </summary>
    Private PrintAusrichtung As String = "0101"
    ''' <summary>
    ''' Days covered by one printed calendar (1, 7, 14 or 31). It also decides how getRealStartDatum
    ''' snaps the start date.
    ''' </summary>
    Private PrintTage As Integer = 1
    Private PrintItems As Integer = 0
    ''' <summary>
    ''' Running index of the next calendar to draw. It carries over from one page to the next, so
    ''' each page continues where the previous one stopped.
    ''' </summary>
    Private PrintItemsCounter As Integer = 0
    Private PrintPages As Integer = 0
    ''' <summary>
    ''' One-based number of the page being rendered, used for the "Seite" header and for
    ''' HasMorePages.
    ''' </summary>
    Private PrintPage As Integer = 0

    Private Sub Form_Drucken_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "Drucken")
        ' Must run before SetSelectedRessourcen below; otherwise the list view has no items to
        ' check.
        UpdateRessourcenListView()
        ' Snapshot of the calendar's current display state, restored in Form_Drucken_FormClosed
        ' after printing has changed it.
        BMP_Gridcount_s = FormKalenderV2.BMP_GridCount
        RessCol_s = FormKalenderV2.GetSelectedRessourcen()
        SetSelectedRessourcen(CreateKommaseparatedStringFromRessCol(RessCol_s))
        AngezeigteTage_s = FormKalenderV2.AnzahlTageAnzeigen
        BMP_GridBreite_s = FormKalenderV2.BMP_GridBreite
        BMP_Hoehe_s = FormKalenderV2.BMP_Hoehe
        BMP_Breite_s = FormKalenderV2.BMP_Breite
    End Sub

    Private BMP_Gridcount_s As Integer = 0
    Private AngezeigteTage_s As Integer = 0
    Private RessCol_s As ClassRessourceCollection
    Private BMP_GridBreite_s As Integer = 0
    Private BMP_Hoehe_s As Integer
    Private BMP_Breite_s As Integer

    ''' <summary>
    ''' Writes the snapshot back, undoing the changes that Button2_Click and PrintDocument_PrintPage
    ''' made to FormKalenderV2.
    ''' </summary>
    Private Sub Form_Drucken_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormKalenderV2.BMP_GridCount = BMP_Gridcount_s
        FormKalenderV2.SetSelectedRessourcen(CreateKommaseparatedStringFromRessCol(RessCol_s))
        FormKalenderV2.AnzahlTageAnzeigen = AngezeigteTage_s
        FormKalenderV2.BMP_GridBreite = BMP_GridBreite_s
        FormKalenderV2.BMP_Hoehe = BMP_Hoehe_s
        FormKalenderV2.BMP_Breite = BMP_Breite_s
    End Sub


    ''' <summary>
    ''' Fills the list with every resource from the database. Each item's Tag holds the ID and its
    ''' Text holds the name, which SetSelectedRessourcen matches against.
    ''' </summary>
    Private Sub UpdateRessourcenListView()
        Me.ListView_Ressourcen.Items.Clear()
        Dim RessCol As ClassRessourceCollection
        Dim tmp As ClassRessource
        Dim LviRessources As ListViewItem
        RessCol = DBGetAlleRessourcen()
        For Each tmp In RessCol
            LviRessources = New ListViewItem
            With LviRessources
                .Font = New Font("Tahoma", 14, FontStyle.Regular, GraphicsUnit.Pixel)
                .Tag = tmp.getID
                .Text = tmp.getName
            End With
            ListView_Ressourcen.Items.Add(LviRessources)
        Next
    End Sub


    ''' <summary>
    ''' Rebuilds a collection from the checked items by loading each one from the database by the ID
    ''' in its Tag. It is called several times per print and on every page, so each call queries
    ''' once per checked item.
    ''' </summary>
    Public Function GetSelectedRessourcen() As ClassRessourceCollection
        Dim RessCol As New ClassRessourceCollection
        Dim Tmp As ClassRessource
        Dim TmpLvi As ListViewItem
        For Each TmpLvi In ListView_Ressourcen.Items
            If TmpLvi.Checked Then
                Tmp = DBGetRessourceZuID(TmpLvi.Tag)
                RessCol.Add(Tmp)
            End If
        Next
        Return RessCol
    End Function

    ''' <summary>
    ''' Matches by exact display name, not by ID. Every item is first unchecked, then checked again
    ''' only if its name equals one of the comma-separated entries.
    ''' </summary>
    Public Sub SetSelectedRessourcen(ByVal KommaseparatedRessList As String)
        'string array erstellen
        'vergleichen mit listview
        'checked = true/false

        Dim TmpRessList As String() = KommaseparatedRessList.Split(",")
        Dim TmpLvi As ListViewItem
        Dim row As String

        For Each TmpLvi In ListView_Ressourcen.Items
            ListView_Ressourcen.Items(TmpLvi.Index).Checked = False
            For Each row In TmpRessList
                If TmpLvi.Text = row Then ListView_Ressourcen.Items(TmpLvi.Index).Checked = True
            Next
        Next
    End Sub

    ''' <summary>
    ''' Joins the names with commas and strips the trailing comma. Resources A and B give "A,B"; an
    ''' empty collection gives "".
    ''' </summary>
    Public Function CreateKommaseparatedStringFromRessCol(ByVal RessourceCollection As ClassRessourceCollection) As String
        Dim Ressource As String = ""
        Dim tmpRess As ClassRessource
        For Each tmpRess In RessourceCollection
            Ressource &= tmpRess.getName & ","
        Next
        If Ressource.Length > 0 Then
            Ressource = Ressource.Substring(0, Ressource.Length - 1)
        End If
        Return Ressource
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both the preview and the print button. Only the button captioned "Vorschau"
    ''' previews; any other caption prints directly.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click, Button3.Click
        Dim tmpButton As Qios.DevSuite.Components.QButton = sender
        Dim PrintDirekt As Boolean = False
        If tmpButton.Text = "Vorschau" Then
            PrintDirekt = False
        Else
            PrintDirekt = True
        End If


        ' Returns silently when no resource is checked, so nothing is printed and FormKalenderV2
        ' is left unchanged.
        If GetSelectedRessourcen().Count = 0 Then Exit Sub

        If PrinterSettings.InstalledPrinters.Count > 0 Then
            'Druckvorbereitung
            'Seitenaufteilung
            FormKalenderV2.BMP_GridCount = PrintTage * GetSelectedRessourcen.Count
            ' FormKalenderV2 is switched to the checked resources and the chosen day span before
            ' it renders. Its grid count becomes days × resources, e.g. 7 days × 2 resources = 14
            ' columns.
            FormKalenderV2.SetSelectedRessourcen(CreateKommaseparatedStringFromRessCol(GetSelectedRessourcen()))
            FormKalenderV2.AnzahlTageAnzeigen = PrintTage

            'Ausrichtung ermittln x y
            PrintAusrichtung_y = Convert.ToInt64(PrintAusrichtung.Substring(0, 2))
            ' The layout code is parsed into rows (first two digits) and columns (last two
            ' digits), which PrintDocument_PrintPage uses as its loop bounds.
            PrintAusrichtung_x = Convert.ToInt64(PrintAusrichtung.Substring(2, 2))

            'Startdatum ermitteln
            PrintDatum = getRealStartDatum(DateTimePicker1.Value)

            'Anzahl Items
            PrintItems = Convert.ToInt32(NumericUpDown1.Value)

            'Seitenanzahl ermitteln
            PrintPages = CInt(Math.Truncate(PrintItems / (PrintAusrichtung_x * PrintAusrichtung_y)))
            ' Rounds up to whole pages. For example, 10 calendars with "0203" give 6 per sheet:
            ' 10/6 ≈ 1.67, which truncates to 1 and is then raised to 2 pages.
            If PrintItems / (PrintAusrichtung_x * PrintAusrichtung_y) > PrintPages Then
                PrintPages = PrintPages + 1
            End If

            ' Reset before each run so the header numbering and the item index start at the
            ' beginning.
            PrintPage = 0
            PrintItemsCounter = 0
            PrintNow(PrintDirekt)
        Else
            MessageBox.Show(i18n("No Printer found..."))
        End If
    End Sub

    ''' <summary>
    ''' Renders one sheet. It draws a header line, then fills rows × columns cells with calendars,
    ''' continuing from PrintItemsCounter and stopping early on the last page once PrintItems is
    ''' reached.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage

        PrintPage = PrintPage + 1
        Dim LinkerRandX As Integer 'e.MarginBounds
        Dim LinkerRandY As Integer
        Dim LinkerRandWidth As Integer
        Dim LinkerRandHeight As Integer
        Dim SpaltenX As Single
        Dim ZeilenY As Single

        Dim punkt As Point


        ' The off-screen bitmap matches the size of the calendar picture box image, so the
        ' calendar renders at its on-screen resolution before being scaled into a cell.
        Dim BMP_Draw As New Bitmap(FormKalenderV2.PicBox_Kalender.Image.Width, FormKalenderV2.PicBox_Kalender.Image.Height)
        Dim myGraphicsObject As Graphics = Graphics.FromImage(BMP_Draw)

        FormKalenderV2.BMP_Hoehe = BMP_Draw.Height
        FormKalenderV2.BMP_Breite = BMP_Draw.Width
        ' Column width is the bitmap width divided by days × resources. For example, 700 px across
        ' 7 × 2 columns gives 50 px per column.
        FormKalenderV2.BMP_GridBreite = BMP_Draw.Width / (PrintTage * GetSelectedRessourcen().Count)

        Dim tmpFont As Font
        Dim iItemsX As Integer = 10
        Dim iItemsY As Integer = 10
        Dim AppTitle As String

        ' If reading the licence data throws, a fixed title is used instead.
        Try
            AppTitle = ModuleGlobal.meineLizenz.getCompany & " " & ModuleGlobal.meineLizenz.getName & " " & ModuleGlobal.meineLizenz.getCity
        Catch ex As Exception
            AppTitle = "IxnoVan V2.0"
        End Try

        Dim Seitenzahl As String = "Seite: " & PrintPage & "/" & PrintPages
        Dim stringFormat As New StringFormat()
        ' With Far alignment inside the margin rectangle, the page number sits at the top right
        ' while the title is drawn at the top left.
        stringFormat.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
        stringFormat.Alignment = StringAlignment.Far
        tmpFont = New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Pixel)
        Dim strLayoutRectangle As New RectangleF(e.MarginBounds.X, e.MarginBounds.Y, e.MarginBounds.Width, e.MarginBounds.Height)
        e.Graphics.DrawString(Seitenzahl, tmpFont, Brushes.Black, strLayoutRectangle, stringFormat)
        e.Graphics.DrawString(AppTitle, tmpFont, Brushes.Black, e.MarginBounds.X, e.MarginBounds.Y)

        'schleife bauen
        LinkerRandX = e.MarginBounds.X
        ' 18 px are reserved below the top margin for the header text, and the cell area shrinks
        ' by the same amount.
        LinkerRandY = e.MarginBounds.Y + 18
        LinkerRandHeight = e.MarginBounds.Height - 18
        LinkerRandWidth = e.MarginBounds.Width


        For y As Integer = 1 To PrintAusrichtung_y
            For x As Integer = 1 To PrintAusrichtung_x
                If PrintItemsCounter < PrintItems Then
                    ' Each calendar starts PrintTage × index days after PrintDatum. With 7-day
                    ' calendars, item 3 starts 21 days after the first, so consecutive cells show
                    ' consecutive periods.
                    FormKalenderV2.ZeichneGrids(counter, False, PrintDatum.AddDays(PrintTage * PrintItemsCounter))
                    ' Three layers are stacked at offsets 0, 15 and 30 px. The bands overlap, so
                    ' each later layer covers the lower part of the one before it, and the main
                    ' grid fills the rest of the height.
                    myGraphicsObject.DrawImage(FormKalenderV2.BMP_Print_Kal_UD, 0, 0, BMP_Draw.Width, 22)
                    myGraphicsObject.DrawImage(FormKalenderV2.BMP_Print_Kal_U, 0, 15, BMP_Draw.Width, 30)
                    myGraphicsObject.DrawImage(FormKalenderV2.BMP_Print_Kal, 0, 30, BMP_Draw.Width, BMP_Draw.Height - 30)
                    ' Cell size is the free space minus the 10 px gaps, divided evenly. For
                    ' example, a 750 px width with 3 columns gives (750 − 2×10)/3 ≈ 243.3 px.
                    ZeilenY = (LinkerRandHeight - (iItemsY * (PrintAusrichtung_y - 1))) / PrintAusrichtung_y
                    SpaltenX = (LinkerRandWidth - (iItemsX * (PrintAusrichtung_x - 1))) / PrintAusrichtung_x
                    ' A cell's origin is the margin plus (size + gap) × its zero-based position.
                    ' The second column of that example starts about 253.3 px in.
                    punkt = New Point(LinkerRandX + (SpaltenX * (x - 1)) + (iItemsX * (x - 1)), LinkerRandY + (ZeilenY * (y - 1)) + (iItemsY * (y - 1)))
                    e.Graphics.DrawImage(BMP_Draw, punkt.X, punkt.Y, SpaltenX, ZeilenY)
                    PrintItemsCounter = PrintItemsCounter + 1
                End If
            Next
        Next
        myGraphicsObject.Dispose()
        BMP_Draw.Dispose()
        ' Asks for another sheet until the precomputed page count is reached.
        If PrintPage < PrintPages Then e.HasMorePages = True Else e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Resets the counters whenever the document starts rendering. The same document can run more
    ''' than once, for example a preview followed by printing from it, and each run must begin at
    ''' page 1 and the first calendar.
    ''' </summary>
    Private Sub PrintDocument_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument.BeginPrint
        PrintPage = 0
        PrintItemsCounter = 0
    End Sub

    Private Sub PrintNow(ByVal Print As Boolean)
        'Erstelle folgende einstellungen
        'Papiergröße
        'Seitenränder
        'Landscape/Portrait (hoch/quer)

        PrintDocument.DocumentName = i18n("IxnoVan")
        PageSetupDialog1.Document = PrintDocument
        PageSetupDialog1.EnableMetric = True
        ' Orientation comes from the radio buttons: landscape unless "hoch" is checked. The
        ' margins are fixed at 30 on each side.
        PageSetupDialog1.PageSettings.Landscape = Not rb_hoch.Checked
        PageSetupDialog1.PageSettings.Color = cbx_Farbe.Checked
        PageSetupDialog1.PageSettings.Margins = New System.Drawing.Printing.Margins(30, 30, 30, 30)


        ' Direct printing first shows the printer dialog and prints only on OK; preview opens the
        ' preview dialog on the same document.
        If Print Then
            If Me.PrintDialog1.ShowDialog() = DialogResult.OK Then
                PrintDocument.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                PrintDocument.Print()
            End If
        Else
            PrintPreviewDialog1.Document = PrintDocument
            PrintPreviewDialog1.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Each layout handler highlights every cell that lies within the chosen rows and columns, so
    ''' the yellow block previews the sheet grid, and then stores the matching layout code.
    ''' </summary>
    Private Sub p_0101_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles p_0101.Click
        p_0101.BackColor = Color.Yellow
        p_0102.BackColor = Color.LightGray
        p_0103.BackColor = Color.LightGray
        p_0201.BackColor = Color.LightGray
        p_0202.BackColor = Color.LightGray
        p_0203.BackColor = Color.LightGray
        p_0301.BackColor = Color.LightGray
        p_0302.BackColor = Color.LightGray
        p_0303.BackColor = Color.LightGray
        PrintAusrichtung = "0101"
    End Sub

    Private Sub p_0102_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles p_0102.Click
        p_0101.BackColor = Color.Yellow
        p_0102.BackColor = Color.Yellow
        p_0103.BackColor = Color.LightGray
        p_0201.BackColor = Color.LightGray
        p_0202.BackColor = Color.LightGray
        p_0203.BackColor = Color.LightGray
        p_0301.BackColor = Color.LightGray
        p_0302.BackColor = Color.LightGray
        p_0303.BackColor = Color.LightGray
        PrintAusrichtung = "0102"
    End Sub

    Private Sub p_0103_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles p_0103.Click
        p_0101.BackColor = Color.Yellow
        p_0102.BackColor = Color.Yellow
        p_0103.BackColor = Color.Yellow
        p_0201.BackColor = Color.LightGray
        p_0202.BackColor = Color.LightGray
        p_0203.BackColor = Color.LightGray
        p_0301.BackColor = Color.LightGray
        p_0302.BackColor = Color.LightGray
        p_0303.BackColor = Color.LightGray
        PrintAusrichtung = "0103"
    End Sub

    Private Sub p_0201_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles p_0201.Click
        p_0101.BackColor = Color.Yellow
        p_0102.BackColor = Color.LightGray
        p_0103.BackColor = Color.LightGray
        p_0201.BackColor = Color.Yellow
        p_0202.BackColor = Color.LightGray
        p_0203.BackColor = Color.LightGray
        p_0301.BackColor = Color.LightGray
        p_0302.BackColor = Color.LightGray
        p_0303.BackColor = Color.LightGray
        PrintAusrichtung = "0201"
    End Sub

    Private Sub p_0202_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles p_0202.Click
        p_0101.BackColor = Color.Yellow
        p_0102.BackColor = Color.Yellow
        p_0103.BackColor = Color.LightGray
        p_0201.BackColor = Color.Yellow
        p_0202.BackColor = Color.Yellow
        p_0203.BackColor = Color.LightGray
        p_0301.BackColor = Color.LightGray
        p_0302.BackColor = Color.LightGray
        p_0303.BackColor = Color.LightGray
        PrintAusrichtung = "0202"
    End Sub

    Private Sub p_0203_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles p_0203.Click
        p_0101.BackColor = Color.Yellow
        p_0102.BackColor = Color.Yellow
        p_0103.BackColor = Color.Yellow
        p_0201.BackColor = Color.Yellow
        p_0202.BackColor = Color.Yellow
        p_0203.BackColor = Color.Yellow
        p_0301.BackColor = Color.LightGray
        p_0302.BackColor = Color.LightGray
        p_0303.BackColor = Color.LightGray
        PrintAusrichtung = "0203"
    End Sub

    Private Sub p_0301_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles p_0301.Click
        p_0101.BackColor = Color.Yellow
        p_0102.BackColor = Color.LightGray
        p_0103.BackColor = Color.LightGray
        p_0201.BackColor = Color.Yellow
        p_0202.BackColor = Color.LightGray
        p_0203.BackColor = Color.LightGray
        p_0301.BackColor = Color.Yellow
        p_0302.BackColor = Color.LightGray
        p_0303.BackColor = Color.LightGray
        PrintAusrichtung = "0301"
    End Sub

    Private Sub p_0302_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles p_0302.Click
        p_0101.BackColor = Color.Yellow
        p_0102.BackColor = Color.Yellow
        p_0103.BackColor = Color.LightGray
        p_0201.BackColor = Color.Yellow
        p_0202.BackColor = Color.Yellow
        p_0203.BackColor = Color.LightGray
        p_0301.BackColor = Color.Yellow
        p_0302.BackColor = Color.Yellow
        p_0303.BackColor = Color.LightGray
        PrintAusrichtung = "0302"
    End Sub

    Private Sub p_0303_Click(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                              Handles p_0303.Click
        p_0101.BackColor = Color.Yellow
        p_0102.BackColor = Color.Yellow
        p_0103.BackColor = Color.Yellow
        p_0201.BackColor = Color.Yellow
        p_0202.BackColor = Color.Yellow
        p_0203.BackColor = Color.Yellow
        p_0301.BackColor = Color.Yellow
        p_0302.BackColor = Color.Yellow
        p_0303.BackColor = Color.Yellow
        PrintAusrichtung = "0303"
    End Sub

    ''' <summary>
    ''' Each day-span handler sets PrintTage to its fixed value, which drives both the rendered span
    ''' and the start-date snapping.
    ''' </summary>
    Private Sub rb_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_1.CheckedChanged
        PrintTage = 1
    End Sub

    Private Sub rb_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_7.CheckedChanged
        PrintTage = 7
    End Sub

    Private Sub rb_14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_14.CheckedChanged
        PrintTage = 14
    End Sub

    Private Sub rb_31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_31.CheckedChanged
        PrintTage = 31
    End Sub

    ''' <summary>
    ''' Columns and rows per sheet, parsed from PrintAusrichtung in Button2_Click.
    ''' </summary>
    Private PrintAusrichtung_x As Integer
    Private PrintAusrichtung_y As Integer

    Private PrintDatum As DateTime


    ''' <summary>
    ''' Moves the picked date back to the start of a period: unchanged for 1 day, back to the 1st of
    ''' the month for 31, and back to the previous Monday for 7 or 14.
    ''' </summary>
    Private Function getRealStartDatum(ByVal StartDatum As System.DateTime) As DateTime
        Dim tmp As DateTime
        Dim i As Integer
        tmp = StartDatum
        Select Case PrintTage
            Case 1
                tmp = StartDatum
            Case 31
                ' Walks back a day at a time until it reaches day 1. For example, the 17th goes
                ' back 16 days. Setting i to the upper bound makes the next step leave the loop.
                For i = 0 To 31
                    If StartDatum.AddDays(i * -1).Day = 1 Then
                        tmp = StartDatum.AddDays(i * -1)
                        i = 31
                    End If
                Next
            Case Else
                ' A Wednesday goes back 2 days to Monday; a Monday is kept as is.
                If Not StartDatum.DayOfWeek = DayOfWeek.Monday Then
                    For i = 0 To 6
                        If StartDatum.AddDays(i * -1).DayOfWeek = DayOfWeek.Monday Then
                            tmp = StartDatum.AddDays(i * -1)
                            i = 6
                        End If
                    Next
                End If
        End Select
        Return tmp
    End Function

    ''' <summary>
    ''' Passed unchanged as the first argument to ZeichneGrids for every printed calendar; nothing
    ''' in this form changes it.
    ''' </summary>
    Private counter As Integer = 999999999
End Class
