' Manages the resources of a web booking calendar and publishes appointment slots for them. The
' UI-thread handlers copy a resource between the `Class_Ressource` object kept in a list item's
' Tag and the detail text boxes. They also list and upload its document and info files, and build
' the browser links. Publishing, day deletion and online sync run on background threads. Those
' threads reach the controls through `UI` and `UIWert` and lock out the publish and delete buttons
' while they run. `WebKal.ID` is the calendar key used throughout. `txt_Ress_ID` or `txt_Ress`
' holds the web resource ID, and the checked or Tagged item in `ListView_Ressourcen` holds the
' local resource ID.
Imports Qios.DevSuite.Components.Docking
Imports IxnoVan.de.ixnovan
Imports IxnoVan.de.ixnovan.online
Imports Qios.DevSuite.Components.Ribbon
Imports Qios.DevSuite.Components
Imports System.Threading
Imports System.Globalization
Imports Microsoft.Office.Interop

Partial Public Class Form_WebApp
    Inherits QRibbonForm


    ''' <summary>
    ''' Deletes the selected document for the current calendar and the resource shown in
    ''' `txt_Ress_ID`, and redraws both file lists only when the service returns True. A non-numeric
    ''' resource ID or a service error ends in the same message box.
    ''' </summary>
    Private Sub btn_Dok_Del_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Dok_Del.Click
        Try
            Dim WebService As New WebServiceApp
            If WebService.DocFileDelete(lbox_Dokumente.SelectedItem, WebKal.ID, Integer.Parse(txt_Ress_ID.Text)) Then
                FillInfoAndDocList(WebKal.ID, Integer.Parse(txt_Ress_ID.Text))
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim löschen der Datei.")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the document delete, for the selected entry of the info file list.
    ''' </summary>
    Private Sub btn_Info_del_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Info_del.Click
        Try
            Dim WebService As New WebServiceApp
            If WebService.InfoFileDelete(lbox_Informationen.SelectedItem, WebKal.ID, Integer.Parse(txt_Ress_ID.Text)) Then
                FillInfoAndDocList(WebKal.ID, Integer.Parse(txt_Ress_ID.Text))
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler beim löschen der Datei.")
        End Try
    End Sub

    ''' <summary>
    ''' `UpdateRessourcenListView` runs first so `ListView_Ressourcen` is current before
    ''' `FillTPKalender` checks items against it. Each `lv_Ressourcen` item carries its whole
    ''' `Class_Ressource` in Tag, which both selection handlers cast back.
    ''' </summary>
    Private Sub FillTPKalenderLists()
        Dim KalWeb As New WebServiceApp
        UpdateRessourcenListView()
        lv_Ressourcen.Items.Clear()

        Dim item As ListViewItem
        For Each Ress As Class_Ressource In KalWeb.RessourceGetList(WebKal.ID)
            item = New ListViewItem
            item.Text = Ress.Name
            item.Tag = Ress
            lv_Ressourcen.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' Loads one web resource into the detail controls, marks the matching local resource and
    ''' refreshes its file lists; `FillRessFromTP` performs the reverse copy.
    ''' </summary>
    Private Sub FillTPKalender(ByVal Ress As Class_Ressource)
        Dim KalID As Integer

        ' The ID is written before the other boxes because their TextChanged handler parses
        ' `txt_Ress_ID`.
        txt_Ress_ID.Text = CStr(Ress.ID)
        txt_Ress_Name.Text = Ress.Name
        txt_Ress_Text.Text = ConvertText2CrLf(Ress.Text)
        txt_Ress_Info1.Text = ConvertText2CrLf(Ress.Info1)
        txt_Ress_Logo.Text = Ress.URLlogo

        'hier wird verglichen, ob der Kal.RessID Wert aus dem Online Kalender
        'der gleiche ist, wie die jenige, die für den TermineTo Online eingetragen wurde
        For Each item As ListViewItem In ListView_Ressourcen.Items
            ' Every item is cleared first, so only items whose local ID equals `KalRessID` end up
            ' checked.
            item.Checked = False
            ' Tag holds the local resource ID stored by `UpdateRessourcenListView`.
            KalID = Integer.Parse(CStr(item.Tag))
            If KalID = Ress.KalRessID Then
                item.Checked = True
            End If
        Next

        'Ressource Online Art bezeichnung anzeigen...
        txt_Ress_Art.Text = ""
        ' Art is a semicolon-separated list shown one entry per line, e.g. "A;B" becomes two
        ' lines; if Art is Nothing, Split throws and the box stays empty.
        Try
            txt_Ress_Art.Lines = Ress.Art.Split(";"c)
        Catch ex As Exception

        End Try

        FillInfoAndDocList(WebKal.ID, Ress.ID)
    End Sub

    ''' <summary>
    ''' Both server lists are semicolon-separated paths; only the part after the last backslash is
    ''' shown. For example, "C:\d\a.pdf;C:\d\b.doc" lists "a.pdf" and "b.doc". A name without a
    ''' backslash gives LastIndexOf -1 and is kept whole. An empty list string yields one empty
    ''' entry.
    ''' </summary>
    Private Sub FillInfoAndDocList(ByVal WebKalID As Integer, ByVal RessID As Integer)
        Dim filelist As String()
        Dim KalWeb As New WebServiceApp

        lbox_Dokumente.Items.Clear()
        lbox_Informationen.Items.Clear()

        Dim list1 As String
        list1 = KalWeb.DocFileList(WebKalID, RessID)
        filelist = list1.Split(";"c)
        For Each item As String In filelist
            lbox_Dokumente.Items.Add(item.Substring(item.LastIndexOf("\") + 1))
        Next

        Dim list2 As String
        list2 = KalWeb.InfoFileList(WebKalID, RessID)
        filelist = list2.Split(";"c)
        For Each item As String In filelist
            lbox_Informationen.Items.Add(item.Substring(item.LastIndexOf("\") + 1))
        Next
    End Sub

    ''' <summary>
    ''' Writes the detail controls back into Ress. `CInt` throws if `txt_Ress_ID` is not numeric.
    ''' </summary>
    Private Sub FillRessFromTP(ByRef Ress As Class_Ressource)
        Ress.ID = CInt(txt_Ress_ID.Text)
        Ress.Name = txt_Ress_Name.Text
        Ress.Text = ConvertCrLf2Text(txt_Ress_Text.Text)
        Ress.Info1 = ConvertCrLf2Text(txt_Ress_Info1.Text)
        Ress.URLlogo = txt_Ress_Logo.Text

        'holt sich die IxnoVanRessource ID aus der Listview der Ressourcen
        For Each item As ListViewItem In ListView_Ressourcen.Items
            ' When several items are checked, the last one wins; with none checked, `KalRessID`
            ' keeps its prior value.
            If item.Checked Then
                Ress.KalRessID = Integer.Parse(CStr(item.Tag))
            End If
        Next

        'Die Ressource Online Art wird ausgelesen, und in der Ress.Art gespeichert.
        Ress.Art = ""
        ' Lines are re-joined with ";" and the trailing separator is cut, so lines "A","B" give
        ' "A;B;" and then "A;B"; no lines leave Art as "".
        For Each item As String In txt_Ress_Art.Lines
            Ress.Art &= item & ";"
        Next
        If Ress.Art.Length > 0 Then Ress.Art = Ress.Art.Substring(0, Ress.Art.Length - 1)
    End Sub

    ''' <summary>
    ''' Once a resource is loaded (ID zero or more), editing any of these boxes locks
    ''' `lv_Ressourcen` so another resource cannot be picked over the edits. `txt_Ress_ID` must hold
    ''' a number for the parse.
    ''' </summary>
    Private Sub txt_Ress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Ress_Text.TextChanged, txt_Ress_Name.TextChanged, txt_Ress_Logo.TextChanged, txt_Ress_Art.TextChanged
        If Integer.Parse(txt_Ress_ID.Text) >= 0 Then lv_Ressourcen.Enabled = False
    End Sub

    Private Sub lv_Ressourcen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_Ressourcen.SelectedIndexChanged
        Try
            ' With an empty selection, `SelectedItems(0)` throws and the empty Catch ends the
            ' handler.
            If lv_Ressourcen.SelectedItems(0) Is Nothing Then Exit Sub
            Dim Ress As Class_Ressource = lv_Ressourcen.SelectedItems(0).Tag
            FillTPKalender(Ress)
            ' `FillTPKalender`'s text assignments fire `txt_Ress_TextChanged`, which disables the
            ' list, so the list is re-enabled only after the fill.
            lv_Ressourcen.Enabled = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors `lv_Ressourcen` into `lv_Termin_Ress`. Items are cloned because one ListViewItem
    ''' cannot belong to two ListViews. The clones keep the Tag that
    ''' `lv_Termin_Ress_SelectedIndexChanged` reads. The tab page stays enabled only if the copy
    ''' succeeds.
    ''' </summary>
    Private Sub tp_Termine_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tp_Termine.Activated
        Try
            If Me.lv_Ressourcen.Items.Count > 0 Then tp_Termine.Enabled = True
            Me.lv_Termin_Ress.Items.Clear()
            For Each item As ListViewItem In Me.lv_Ressourcen.Items
                Me.lv_Termin_Ress.Items.Add(item.Clone)
            Next
            'Hier wird noch der Link generiert, zu der jeweiligen WebKalenderApp
            Me.ll_GoToWebSiteWebKal.Text = "online.booking-calendar.example/default.aspx?WebKalID=" & WebKal.ID
            ' `ll_GoToWebSiteWebKal_LinkClicked` passes this label text as the browser argument.
            Me.ll_GoToWebSiteWebKal.Enabled = True
        Catch ex As Exception
            tp_Termine.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Reads the whole file into a byte array sized from the stream length and sends it to
    ''' `FileToServer`, returning the service's string. Ressource defaults to -1 when omitted. A
    ''' zero-length file gives `BArray(-1)`, an empty array. `CInt` limits the size to Int32.
    ''' </summary>
    Private Function SaveFileToServer(ByVal File As String, ByVal Name As String, ByVal WebKal As Integer, Optional ByVal Ressource As Integer = -1) As String
        Dim result As String = ""

        Dim mStream As New IO.FileStream(File, IO.FileMode.Open, IO.FileAccess.Read)
        ' Holt sich die Größe der Datei
        Dim FileSize As Int32 = CInt(mStream.Length)
        ' Erstellt ein Byte Array um das File aufzunehmen
        Dim BArray(FileSize - 1) As Byte

        mStream.Read(BArray, 0, FileSize)

        Dim WebService As New WebServiceApp
        result = WebService.FileToServer(BArray, Name, WebKal, Ressource)
        mStream.Close()

        Return result
    End Function

    ''' <summary>
    ''' Same read-and-send pattern as `SaveFileToServer`, targeting `DocFileToServer`.
    ''' </summary>
    Private Function SaveDocFileToServer(ByVal File As String, ByVal Name As String, ByVal WebKal As Integer, Optional ByVal Ressource As Integer = -1) As String
        Dim result As String = ""

        Dim mStream As New IO.FileStream(File, IO.FileMode.Open, IO.FileAccess.Read)
        ' Holt sich die Größe der Datei
        Dim FileSize As Int32 = CInt(mStream.Length)
        ' Erstellt ein Byte Array um das File aufzunehmen
        Dim BArray(FileSize - 1) As Byte

        mStream.Read(BArray, 0, FileSize)

        Dim WebService As New WebServiceApp
        result = WebService.DocFileToServer(BArray, Name, WebKal, Ressource)
        mStream.Close()

        Return result
    End Function

    ''' <summary>
    ''' Same read-and-send pattern as `SaveFileToServer`, targeting `InfoFileToServer`.
    ''' </summary>
    Private Function SaveInfoFileToServer(ByVal File As String, ByVal Name As String, ByVal WebKal As Integer, Optional ByVal Ressource As Integer = -1) As String
        Dim result As String = ""

        Dim mStream As New IO.FileStream(File, IO.FileMode.Open, IO.FileAccess.Read)
        ' Holt sich die Größe der Datei
        Dim FileSize As Int32 = CInt(mStream.Length)
        ' Erstellt ein Byte Array um das File aufzunehmen
        Dim BArray(FileSize - 1) As Byte

        mStream.Read(BArray, 0, FileSize)

        Dim WebService As New WebServiceApp
        result = WebService.InfoFileToServer(BArray, Name, WebKal, Ressource)
        mStream.Close()

        Return result
    End Function

    ''' <summary>
    ''' The alternative group box is usable only while its check box is checked.
    ''' </summary>
    Private Sub cbx_AbwRg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_AbwRg.CheckedChanged
        If cbx_AbwRg.Checked Then
            grpbx_AbwRg.Enabled = True
        Else
            grpbx_AbwRg.Enabled = False
        End If
    End Sub

    'gets the ressourceslist from the database and updates the listview
    Private Sub UpdateRessourcenListView()

        ' Only resources the user is permitted for and that are primary become items. Tag holds
        ' the ID that `FillTPKalender` and `FillRessFromTP` parse back into local resource IDs.
        Me.ListView_Ressourcen.Items.Clear()
        Dim allerRessourcen As ClassRessourceCollection = DBGetAlleRessourcen()

        For Each myRessource As ClassRessource In allerRessourcen

            If MyUser.IstBerechtigtRess(myRessource.getID) Then


                Dim item As New ListViewItem
                With item
                    .Font = New System.Drawing.Font("Tahoma", 14, FontStyle.Regular, GraphicsUnit.Pixel)
                    ' The stored colour is truncated with `Int` and used as a packed ARGB integer.
                    .BackColor = System.Drawing.Color.FromArgb(Int(myRessource.getFarbe))
                    .Tag = myRessource.getID
                    .Text = myRessource.getName

                End With

                ' Permitted but non-primary resources get an item built, but it is not added.
                If myRessource.isPrimary Then
                    Me.ListView_Ressourcen.Items.Add(item)

                End If


            End If

        Next

        ' The full collection is kept, including resources not displayed.
        MyRessourceCollection = allerRessourcen
    End Sub

    ''' <summary>
    ''' `IsBackground` lets the process exit without waiting for a publish run.
    ''' </summary>
    Private Sub btn_publish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_publish.Click
        worker = New Thread(AddressOf thr_Publish)
        worker.IsBackground = True
        worker.Start()
    End Sub

    ''' <summary>
    ''' The worker threads reach the form's controls through these two: on the UI thread
    ''' while the window exists, directly once it is gone.
    ''' </summary>
    Private Sub UI(ByVal a As Action)
        ' `Invoke` blocks until the delegate has run, so variables a lambda assigns, such as
        ' `TimeFrom` in `thr_Publish`, are set when `UI` returns.
        If Me.InvokeRequired AndAlso Me.IsHandleCreated Then Me.Invoke(a) Else a()
    End Sub

    Private Function UIWert(ByVal f As Func(Of Object)) As Object
        ' The result comes back as Object, so callers convert it with `CBool`, `CDate` or `CStr`.
        If Me.InvokeRequired AndAlso Me.IsHandleCreated Then Return Me.Invoke(f)
        Return f()
    End Function

    ''' <summary>
    ''' For each day from `dtp_von` to `dtp_bis`, reads that weekday's start, end, slot length and
    ''' enabled flag, and skips allowed holidays. It then creates back-to-back slots and sends each
    ''' one that does not overlap locally and, when required, lies in core time.
    ''' </summary>
    Private Sub thr_Publish()
        ' The optional delete runs synchronously on this thread; the one-second pause separates it
        ' from the following adds.
        If CBool(UIWert(Function() cbx_VorherLoeschen.Checked)) Then
            Me.thr_delDay()
            System.Threading.Thread.Sleep(1000)
        End If

        ' Disabling comes after the optional delete, because `thr_delDay` re-enables both buttons
        ' when it finishes.
        UI(Sub() btn_publish.Enabled = False)
        UI(Sub() btn_DelDay.Enabled = False)


        Dim WebService As New WebServiceApp

        ' Both bounds get the same time of day, 01:01:01, so `VonDatum <= BisDatum` compares
        ' calendar days. From the 3rd to the 5th, the loop runs three times.
        Dim VonDatum As DateTime = CDate(UIWert(Function() New DateTime(dtp_von.Value.Year, dtp_von.Value.Month, dtp_von.Value.Day, 1, 1, 1)))
        Dim BisDatum As DateTime = CDate(UIWert(Function() New DateTime(dtp_bis.Value.Year, dtp_bis.Value.Month, dtp_bis.Value.Day, 1, 1, 1)))

        Dim TimeFrom As String = ""
        Dim TimeTo As String = ""
        Dim Len As Integer = 0
        Dim erlaubter_tag As Boolean = False

        Dim feiertag As TypeFeiertag

        Try
        Do While VonDatum <= BisDatum

            ' All per-weekday settings are read in one UI call. The length text passes through
            ' `Int`, so "30" gives 30. Non-numeric text throws back through `Invoke` into the
            ' outer Catch, ending the whole run.
            UI(Sub()
            Select Case VonDatum.DayOfWeek
                Case DayOfWeek.Monday
                    TimeFrom = Me.combo_Mo_von.Text
                    TimeTo = Me.combo_Mo_bis.Text
                    Len = CInt(Int(Me.combo_Mo_Len.Text))
                    erlaubter_tag = Me.cbx_Mo.Checked
                Case DayOfWeek.Tuesday
                    TimeFrom = Me.combo_Di_von.Text
                    TimeTo = Me.combo_Di_bis.Text
                    Len = CInt(Int(Me.combo_Di_Len.Text))
                    erlaubter_tag = Me.cbx_Di.Checked
                Case DayOfWeek.Wednesday
                    TimeFrom = Me.combo_Mi_von.Text
                    TimeTo = Me.combo_Mi_bis.Text
                    Len = CInt(Int(Me.combo_Mi_Len.Text))
                    erlaubter_tag = Me.cbx_Mi.Checked
                Case DayOfWeek.Thursday
                    TimeFrom = Me.combo_Do_von.Text
                    TimeTo = Me.combo_Do_bis.Text
                    Len = CInt(Int(Me.combo_Do_Len.Text))
                    erlaubter_tag = Me.cbx_Do.Checked
                Case DayOfWeek.Friday
                    TimeFrom = Me.combo_Fr_von.Text
                    TimeTo = Me.combo_Fr_bis.Text
                    Len = CInt(Int(Me.combo_Fr_Len.Text))
                    erlaubter_tag = Me.cbx_Fr.Checked
                Case DayOfWeek.Saturday
                    TimeFrom = Me.combo_Sa_von.Text
                    TimeTo = Me.combo_Sa_bis.Text
                    Len = CInt(Int(Me.combo_Sa_Len.Text))
                    erlaubter_tag = Me.cbx_Sa.Checked
                Case DayOfWeek.Sunday
                    TimeFrom = Me.combo_So_von.Text
                    TimeTo = Me.combo_So_bis.Text
                    Len = CInt(Int(Me.combo_So_Len.Text))
                    erlaubter_tag = Me.cbx_So.Checked
            End Select
            End Sub)

            ' The holiday list is fetched for the current year on every day. The
            ' `ToShortDateString` round trip gives the date at midnight, so a match needs `DatumA`
            ' without a time part.
            For Each feiertag In CType(UIWert(Function() FormKalenderV2.GetErlaubteFeiertageFromJahr(VonDatum.Year)), TypeFeiertag())
                If feiertag.DatumA = Convert.ToDateTime(VonDatum.ToShortDateString) Then
                    erlaubter_tag = False
                    Exit For
                End If
            Next

            If erlaubter_tag = True Then

                ' The web resource is fetched again each allowed day; its `KalRessID` drives the
                ' core-time and overlap checks.
                Dim Ressource As Class_Ressource = WebService.RessourceGetByID(Integer.Parse(CStr(UIWert(Function() Me.txt_Ress.Text))), WebKal.ID)
                Dim ist_kernzeit As Boolean = False
                Dim EndDatum As DateTime

                ' Times must be "HH:mm": characters 0-1 are hours and 3-4 minutes. `VonDatum` is
                ' overwritten with the start time, so after the slot loop it holds the first slot
                ' time at or past the end.
                EndDatum = New DateTime(VonDatum.Year, VonDatum.Month, VonDatum.Day, Int(TimeTo.Substring(0, 2)), Int(TimeTo.Substring(3, 2)), 0)
                VonDatum = New DateTime(VonDatum.Year, VonDatum.Month, VonDatum.Day, Int(TimeFrom.Substring(0, 2)), Int(TimeFrom.Substring(3, 2)), 0)

                ' solange die Neu anzulegende Serientermin-Startzeit < als die ende zeit ist (und die Länge > 0)
                Do While VonDatum < EndDatum AndAlso Len > 0
                    ' With "08:00" to "12:00" and Len 30, slots start at 08:00, 08:30 … 11:30 (8
                    ' slots). A slot starting before the end is made even if it runs over:
                    ' 08:00–09:00 with Len 45 gives 08:00 and 08:45.
                    ist_kernzeit = False
                    If CBool(UIWert(Function() Me.cbx_KernzeitBenutzen.Checked)) Then

                        Dim EndTime As DateTime
                        ' Core time is tested at the first and last minute of the slot, e.g. 08:00
                        ' and 08:29 for Len 30, and both must pass.
                        EndTime = VonDatum.AddMinutes(Len - 1)

                        Dim kern_start_ist_coretime As Boolean = False
                        Dim kern_end_ist_coretime As Boolean = False

                        ' The "HH:mm" string is cut from `ToShortTimeString`, so this assumes a
                        ' culture whose short time has a two-digit hour and a colon at index 2.
                        kern_start_ist_coretime = IsCoretime(VonDatum, VonDatum.ToShortTimeString.Substring(0, 2) & ":" & VonDatum.ToShortTimeString.Substring(3, 2), Ressource.KalRessID)
                        kern_end_ist_coretime = IsCoretime(EndTime, EndTime.ToShortTimeString.Substring(0, 2) & ":" & EndTime.ToShortTimeString.Substring(3, 2), Ressource.KalRessID)

                        If kern_start_ist_coretime And kern_end_ist_coretime Then
                            ist_kernzeit = True
                        End If

                    End If


                    UI(Sub() Me.txt_Status.Text = "Termin veröffentlichen: " & VonDatum.ToString)
                    Dim Termin As New Class_Termin
                    Termin.WebKalID = WebKal.ID
                    ' `txt_Ress` is read inside a UI call because this runs on the worker thread.
                    UI(Sub() Termin.RessourceID = CInt(Me.txt_Ress.Text))
                    Termin.DateBegin = VonDatum
                    Termin.Len = Len
                    Termin.Reserviert = New DateTime(2900, 1, 1, 0, 0, 0)

                    'check auf Übereinstimmung von Terminen
                    Dim myTermin As New ClassTermin()
                    ' The local check spans start to start plus Len on the local resource; only a
                    ' slot with no overlap is sent.
                    myTermin.setDatumVon(DateTime.Parse(Termin.DateBegin))
                    myTermin.setDatumBis(DateTime.Parse(Termin.DateBegin.AddMinutes(Termin.Len)))
                    myTermin.addPrimaryRessource(Ressource.KalRessID)
                    myTermin.addRessource(Ressource.KalRessID)

                    If isDateOverlapping2(myTermin, Ressource.KalRessID) = False Then

                        'Termin in die Webdatenbank schreiben
                        If CBool(UIWert(Function() Me.cbx_KernzeitBenutzen.Checked)) Then
                            If ist_kernzeit Then
                                Try
                                    WebService.AppointmentAdd(Termin)
                                    System.Threading.Thread.Sleep(50)
                                Catch ex As Exception
                                End Try
                            End If
                        Else
                            Try
                                WebService.AppointmentAdd(Termin)
                                System.Threading.Thread.Sleep(50)
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                    ' The `Len > 0` condition above stops this step from looping forever on a zero
                    ' length.
                    VonDatum = VonDatum.AddMinutes(Len)
                Loop

            End If

            ' After each day there is a one-second pause, then the date moves on one day, keeping
            ' the time of day left by the slot loop.
            System.Threading.Thread.Sleep(1000)
            VonDatum = VonDatum.AddDays(1)
            ' `BisDatum` takes `VonDatum`'s time of day so the loop test stays a day comparison.
            ' If the last day's `VonDatum` lands at 12:00 and `BisDatum` kept 01:01:01, that day
            ' would be skipped.
            BisDatum = New DateTime(BisDatum.Year, BisDatum.Month, BisDatum.Day, VonDatum.Hour, VonDatum.Minute, VonDatum.Second)
        Loop
        Catch ex As Exception
            ' Any exception ends the whole range; the buttons are still re-enabled below.
            MessageBox.Show("Fehler beim Veröffentlichen der Termine." & vbNewLine & ex.Message)
        End Try

        UI(Sub() btn_publish.Enabled = True)
        UI(Sub() btn_DelDay.Enabled = True)
        UI(Sub() Me.txt_Status.Text = "Fertig")
    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck. It resets every weekday to 01:00–23:00 and enables all seven
    ''' days. Each length takes the interval of the local resource whose ID is in
    ''' `txt_Termin_IxnoVanRessID`, which must be numeric.
    ''' </summary>
    Private Sub cbx_KernzeitBenutzen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_KernzeitBenutzen.CheckedChanged

        combo_Mo_von.Text = "01:00"
        combo_Mo_bis.Text = "23:00"
        combo_Di_von.Text = "01:00"
        combo_Di_bis.Text = "23:00"
        combo_Mi_von.Text = "01:00"
        combo_Mi_bis.Text = "23:00"
        combo_Do_von.Text = "01:00"
        combo_Do_bis.Text = "23:00"
        combo_Fr_von.Text = "01:00"
        combo_Fr_bis.Text = "23:00"
        combo_Sa_von.Text = "01:00"
        combo_Sa_bis.Text = "23:00"
        combo_So_von.Text = "01:00"
        combo_So_bis.Text = "23:00"

        Dim Kalender_Ressource_Intervall As Integer = DBGetRessourceZuID(Integer.Parse(txt_Termin_IxnoVanRessID.Text)).getIntervall

        combo_Mo_Len.Text = Kalender_Ressource_Intervall
        combo_Di_Len.Text = Kalender_Ressource_Intervall
        combo_Mi_Len.Text = Kalender_Ressource_Intervall
        combo_Do_Len.Text = Kalender_Ressource_Intervall
        combo_Fr_Len.Text = Kalender_Ressource_Intervall
        combo_Sa_Len.Text = Kalender_Ressource_Intervall
        combo_So_Len.Text = Kalender_Ressource_Intervall


        cbx_Mo.Checked = True
        cbx_Di.Checked = True
        cbx_Mi.Checked = True
        cbx_Do.Checked = True
        cbx_Fr.Checked = True
        cbx_Sa.Checked = True
        cbx_So.Checked = True

    End Sub

    ''' <summary>
    ''' Runs `thr_delDay` in the background so the form stays responsive.
    ''' </summary>
    Private Sub btn_DelDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DelDay.Click
        workerDel = New Thread(AddressOf thr_delDay)
        workerDel.IsBackground = True
        workerDel.Start()
    End Sub

    ''' <summary>
    ''' Deletes whole days for the current calendar and the resource in `txt_Ress`, one day per
    ''' service call. It runs here on its own thread and also synchronously inside `thr_Publish`.
    ''' The buttons are locked for the run and freed even after an error.
    ''' </summary>
    Private Sub thr_delDay()
        UI(Sub() btn_publish.Enabled = False)
        UI(Sub() btn_DelDay.Enabled = False)

        Dim WebService As New WebServiceApp
        Dim VonDatum As DateTime = CDate(UIWert(Function() New DateTime(dtp_von.Value.Year, dtp_von.Value.Month, dtp_von.Value.Day, 1, 1, 1)))
        Dim BisDatum As DateTime = CDate(UIWert(Function() New DateTime(dtp_bis.Value.Year, dtp_bis.Value.Month, dtp_bis.Value.Day, 1, 1, 1)))

        Try
        Do While VonDatum <= BisDatum

            UI(Sub() Me.txt_Status.Text = "Lösche Tag: " & VonDatum.ToShortDateString)
            ' `CStr(VonDatum)` passes the date, with its 01:01:01 time, in current-culture format.
            WebService.AppointmentDeleteCompleteDay(WebKal.ID, CInt(UIWert(Function() Me.txt_Ress.Text)), CStr(VonDatum))
            VonDatum = VonDatum.AddDays(1)

        Loop
        Catch ex As Exception
            MessageBox.Show("Fehler beim Löschen der Termine." & vbNewLine & ex.Message)
        End Try


        UI(Sub() btn_publish.Enabled = True)
        UI(Sub() btn_DelDay.Enabled = True)

    End Sub
    ''' <summary>
    ''' The URL is built from `txt_Ress` itself, escaped, not from the label text.
    ''' </summary>
    Private Sub ll_GoToWebSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_GoToWebSite.LinkClicked
        Dim p As New Process()
        p.StartInfo.FileName = "iexplore.exe"
        p.StartInfo.Arguments = "online.booking-calendar.example/default.aspx?WebKalID=" & WebKal.ID.ToString & "&RessourceID=" & Uri.EscapeDataString(Me.txt_Ress.Text)

        p.Start()

    End Sub

    ''' <summary>
    ''' Keeps the link label in step with `txt_Ress`; "12" gives "…&amp;RessourceID=12". Text `CInt`
    ''' rejects resets the label and disables it.
    ''' </summary>
    Private Sub txt_Ress__TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_Ress.TextChanged
        Try
            Me.ll_GoToWebSite.Text = "online.booking-calendar.example/default.aspx?WebKalID=" & WebKal.ID & "&RessourceID=" & CInt(Me.txt_Ress.Text)
            Me.ll_GoToWebSite.Enabled = True
        Catch ex As Exception
            Me.ll_GoToWebSite.Text = "Go To Website"
            Me.ll_GoToWebSite.Enabled = False
        End Try

    End Sub

    Private Sub ll_GoToWebSiteWebKal_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_GoToWebSiteWebKal.LinkClicked
        Dim p As New Process()
        p.StartInfo.FileName = "iexplore.exe"
        p.StartInfo.Arguments = ll_GoToWebSiteWebKal.Text

        p.Start()
    End Sub

    ''' <summary>
    ''' Loads the chosen resource into the publish page. Setting `txt_Ress` fires
    ''' `txt_Ress__TextChanged`, which rebuilds the resource link. The action buttons become usable
    ''' only once a resource is chosen. An empty selection throws and is swallowed.
    ''' </summary>
    Private Sub lv_Termin_Ress_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_Termin_Ress.SelectedIndexChanged
        Try
            If lv_Termin_Ress.SelectedItems(0) Is Nothing Then
            Else
                Dim Ress As Class_Ressource = lv_Termin_Ress.SelectedItems(0).Tag
                txt_Termin_RessName.Text = Ress.Name

                'Ressource ID (user admin)
                Me.txt_Ress.Text = CStr(Ress.ID)
                'IxnoVan Ressource ID
                Me.txt_Termin_IxnoVanRessID.Text = CStr(Ress.KalRessID)

                'buttons aktivieren
                Me.btn_StartOnlineSync.Enabled = True
                Me.btn_publish.Enabled = True
                Me.btn_DelDay.Enabled = True
                Me.cbx_KernzeitBenutzen.Enabled = True


            End If
        Catch ex As Exception
        End Try


    End Sub


    'Online Termine synchronisieren

    Private Sub btn_StartOnlineSync_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_StartOnlineSync.Click

        ' `OnlineSync` receives an Object array of calendar ID and resource ID. `Integer.Parse`
        ' runs here on the UI thread before the thread starts.
        syncWorker = New Thread(AddressOf Me.OnlineSync)
        syncWorker.IsBackground = True
        syncWorker.Start(New Object() {WebKal.ID, Integer.Parse(txt_Ress.Text)})

    End Sub

    ''' <summary>
    ''' `SyncRunning` is set before the thread starts and cleared by `thr_extOnlineSync` when it
    ''' ends.
    ''' </summary>
    Public Sub StartOnlineSync()
        'online Sync ...

        SyncRunning = True

        syncWorker = New Thread(AddressOf Me.thr_extOnlineSync)
        syncWorker.IsBackground = True
        syncWorker.Start()

    End Sub

    ''' <summary>
    ''' Runs `OnlineSync` synchronously for each web resource of the calendar in turn, with the same
    ''' argument shape as the button path.
    ''' </summary>
    Private Sub thr_extOnlineSync()

        Dim WebService As New WebServiceApp
        For Each Ress As Class_Ressource In WebService.RessourceGetList(WebKal.ID)

            Me.OnlineSync(New Object() {WebKal.ID, Ress.ID})

        Next
        ' The flag clears only after every resource has been processed.
        SyncRunning = False
    End Sub

End Class
