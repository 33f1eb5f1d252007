''' <summary>
''' Windows form that publishes appointment slots to a web service and deletes them day by day over
''' a chosen date range. Each of the two buttons starts a background thread that disables both
''' buttons, reads the date pickers and the per-weekday settings through UI and UIWert, calls the
''' service, and re-enables the buttons at the end. The txt_Mand and txt_Ress values go into every
''' service call and into the link label, which is rebuilt whenever either box changes.
''' </summary>
Public Class Form_Webappointment
    ''' <summary>
    ''' Holds the most recently started publish thread; each click replaces it with a new one.
    ''' </summary>
    Dim worker As Threading.Thread
    ''' <summary>
    ''' Holds the most recently started delete thread, replaced on each click.
    ''' </summary>
    Dim workerDel As Threading.Thread
    ''' <summary>
    ''' Runs once when the form opens. The cross-thread check is turned off for the whole program;
    ''' the worker threads below still reach the controls through UI and UIWert.
    ''' </summary>
    Private Sub Form_Webappointment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckForIllegalCrossThreadCalls = False
        txt_Ress.Text = 0
        txt_Mand.Text = 0
    End Sub

    ''' <summary>
    ''' Runs a control access of the worker threads on the UI thread while the window exists,
    ''' directly once it is gone.
    ''' </summary>
    Private Sub UI(ByVal a As Action)
        If Me.InvokeRequired AndAlso Me.IsHandleCreated Then Me.Invoke(a) Else a()
    End Sub

    ''' <summary>
    ''' Same dispatch as UI, but returns the delegate's result as Object, so callers cast it, for
    ''' example with CDate for the date pickers.
    ''' </summary>
    Private Function UIWert(ByVal f As Func(Of Object)) As Object
        If Me.InvokeRequired AndAlso Me.IsHandleCreated Then Return Me.Invoke(f)
        Return f()
    End Function

    Private Sub btn_publish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_publish.Click
        worker = New Threading.Thread(AddressOf thr_Publish)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub thr_Publish()
        UI(Sub() btn_publish.Enabled = False)
        UI(Sub() btn_DelDay.Enabled = False)
        ' Start and end keep only the day from the pickers, with the time set to 01:01:01, so the
        ' loop compares whole days and includes both ends.
        Dim dt_von As DateTime = CDate(UIWert(Function() New DateTime(dtp_von.Value.Year, dtp_von.Value.Month, dtp_von.Value.Day, 1, 1, 1)))
        Dim dt_bis As DateTime = CDate(UIWert(Function() New DateTime(dtp_bis.Value.Year, dtp_bis.Value.Month, dtp_bis.Value.Day, 1, 1, 1)))
        Dim dt_end As DateTime
        Dim Tstring_bis As String = ""
        Dim Tstring_von As String = ""
        Dim terminL As Integer = 0
        Dim taganzeige As Boolean = False
        Dim webapp As New de.ixnovan.online.WebServiceApp
        Dim terminRet As Integer
        Try
        While dt_von <= dt_bis

            ' Reads the current weekday's settings on the UI thread. DayOfWeek 0 is Sunday and 1
            ' to 6 are Monday to Saturday. Int throws on a non-numeric length, which ends the
            ' whole run in the Catch.
            UI(Sub()
            Select Case dt_von.DayOfWeek
                Case 1
                    Tstring_von = combo_Mo_von.Text
                    Tstring_bis = combo_Mo_bis.Text
                    terminL = Int(combo_Mo_Len.Text)
                    taganzeige = cbx_Mo.Checked
                Case 2
                    Tstring_von = combo_Di_von.Text
                    Tstring_bis = combo_Di_bis.Text
                    terminL = Int(combo_Di_Len.Text)
                    taganzeige = cbx_Di.Checked
                Case 3
                    Tstring_von = combo_Mi_von.Text
                    Tstring_bis = combo_Mi_bis.Text
                    terminL = Int(combo_Mi_Len.Text)
                    taganzeige = cbx_Mi.Checked
                Case 4
                    Tstring_von = combo_Do_von.Text
                    Tstring_bis = combo_Do_bis.Text
                    terminL = Int(combo_Do_Len.Text)
                    taganzeige = cbx_Do.Checked
                Case 5
                    Tstring_von = combo_Fr_von.Text
                    Tstring_bis = combo_Fr_bis.Text
                    terminL = Int(combo_Fr_Len.Text)
                    taganzeige = cbx_Fr.Checked
                Case 6
                    Tstring_von = combo_Sa_von.Text
                    Tstring_bis = combo_Sa_bis.Text
                    terminL = Int(combo_Sa_Len.Text)
                    taganzeige = cbx_Sa.Checked
                Case 0
                    Tstring_von = combo_So_von.Text
                    Tstring_bis = combo_So_bis.Text
                    terminL = Int(combo_So_Len.Text)
                    taganzeige = cbx_So.Checked

            End Select
            End Sub)
            If taganzeige Then
                ' The from and to texts are read as hh:mm by position. For example, 08:30 gives
                ' hour 8 from characters 0 and 1 and minute 30 from characters 3 and 4. Shorter
                ' text throws and aborts the run.
                dt_end = New DateTime(dt_von.Year, dt_von.Month, dt_von.Day, Int(Tstring_bis.Substring(0, 2)), Int(Tstring_bis.Substring(3, 2)), 0)
                dt_von = New DateTime(dt_von.Year, dt_von.Month, dt_von.Day, Int(Tstring_von.Substring(0, 2)), Int(Tstring_von.Substring(3, 2)), 0)

                ' Each slot must start before the end time. With 08:00–10:00 and a length of 15,
                ' this makes eight slots, from 08:00 to 09:45. If the end is not after the start,
                ' or the length is not above 0, no slots are made.
                While dt_von < dt_end AndAlso terminL > 0
                    UI(Sub() txt_Status.Text = dt_von.ToString)
                    Dim termin As New de.ixnovan.online.Class_Termin
                    ' The text boxes are read inside UI so the worker thread does not touch the
                    ' controls directly.
                    UI(Sub() termin.WebKalID = txt_Mand.Text)
                    UI(Sub() termin.RessourceID = txt_Ress.Text)
                    termin.DateBegin = dt_von
                    termin.Len = terminL
                    ' Makes one service call per slot, starting at dt_von and lasting terminL
                    ' minutes.
                    terminRet = webapp.AppointmentAdd(termin)
                    If terminRet > -1 Then
                    End If
                    dt_von = dt_von.AddMinutes(terminL)
                End While
            End If

            ' After the slots, dt_von holds the end of the last slot, or 01:01:01 on a day that
            ' was skipped. Giving dt_bis that same time makes the loop test compare dates only.
            ' For example, if Monday's last slot ends at 10:00, the next test compares Tuesday
            ' 10:00 with the end date at 10:00.
            dt_von = dt_von.AddDays(1)
            dt_bis = New DateTime(dt_bis.Year, dt_bis.Month, dt_bis.Day, dt_von.Hour, dt_von.Minute, dt_von.Second)
        End While
        Catch ex As Exception
            ' Any exception stops the remaining days. Slots already added stay, and the buttons
            ' are re-enabled below.
            MessageBox.Show("Fehler beim Veröffentlichen der Termine." & vbNewLine & ex.Message)
        End Try
        UI(Sub() btn_publish.Enabled = True)
        UI(Sub() btn_DelDay.Enabled = True)
        UI(Sub() txt_Status.Text = "Status")
    End Sub

    Private Sub btn_DelDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DelDay.Click
        workerDel = New Threading.Thread(AddressOf thr_delDay)
        workerDel.IsBackground = True
        workerDel.Start()
    End Sub

    Private Sub thr_delDay()
        UI(Sub() btn_publish.Enabled = False)
        UI(Sub() btn_DelDay.Enabled = False)
        ' Uses the same whole-day range as publishing, inclusive at both ends.
        Dim dt_von As DateTime = CDate(UIWert(Function() New DateTime(dtp_von.Value.Year, dtp_von.Value.Month, dtp_von.Value.Day, 1, 1, 1)))
        Dim dt_bis As DateTime = CDate(UIWert(Function() New DateTime(dtp_bis.Value.Year, dtp_bis.Value.Month, dtp_bis.Value.Day, 1, 1, 1)))
        Dim webapp As New de.ixnovan.online.WebServiceApp

        Try
        While dt_von <= dt_bis
            UI(Sub() txt_Status.Text = dt_von.ToShortDateString)
            ' Deletes one full day per call, using the current txt_Mand and txt_Ress text read on
            ' the UI thread.
            webapp.AppointmentDeleteCompleteDay(UIWert(Function() txt_Mand.Text), UIWert(Function() txt_Ress.Text), dt_von)
            dt_von = dt_von.AddDays(1)
        End While
        Catch ex As Exception
            MessageBox.Show("Fehler beim Löschen der Termine." & vbNewLine & ex.Message)
        End Try
        UI(Sub() btn_publish.Enabled = True)
        UI(Sub() btn_DelDay.Enabled = True)
    End Sub

    Private Sub ll_GoToWebSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_GoToWebSite.LinkClicked
        Dim browser As New Process
        browser.StartInfo.FileName = "iexplore.exe"
        ' Both values are escaped before they are placed in the query string.
        browser.StartInfo.Arguments = "termine.example/default.aspx?MandantID=" & Uri.EscapeDataString(txt_Mand.Text) & "&RessourceID=" & Uri.EscapeDataString(txt_Ress.Text)
        browser.Start()
    End Sub

    Private Sub txt_Ress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Ress.TextChanged, txt_Mand.TextChanged
        Try
            ' CInt throws unless both boxes hold whole numbers, and that disables the link until
            ' they do. Load sets both boxes to 0, so after loading the link is enabled.
            ll_GoToWebSite.Text = "termine.example/default.aspx?MandantID=" & CInt(txt_Mand.Text) & "&RessourceID=" & CInt(txt_Ress.Text)
            ll_GoToWebSite.Enabled = True
        Catch ex As Exception
            ll_GoToWebSite.Text = "Go To Website"
            ll_GoToWebSite.Enabled = False
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Sends a request to a fixed address and shows only the number of characters in the
        ' response.
        Dim req As Net.HttpWebRequest = Net.WebRequest.Create("http://freegeoip.appspot.com/csv/203.0.113.10")
        Dim str As IO.Stream = req.GetResponse.GetResponseStream
        MessageBox.Show(New IO.StreamReader(str).ReadToEnd.Length)
        str.Close()
    End Sub
End Class
