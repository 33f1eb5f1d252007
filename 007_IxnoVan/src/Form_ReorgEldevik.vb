' Offers maintenance runs over the appointment database from a form whose action buttons unlock
' only after a fixed text is typed into txt_patNRMax. Start can first overwrite the names of each
' patient returned by DBPat_LoadAllPatient with demo names, on the UI thread. It then hands off to
' a background thread that walks all appointment IDs and reloads and saves each appointment,
' replacing its text and patient label when anonymizing. That thread reads and writes controls
' through UIWert, TextBoxNeuerEintrag and FortschrittSetzen, and logs to a five-line scrolling
' list of text boxes. A separate button deletes resource link rows whose appointment no longer
' exists.
Option Strict Off
Imports System.Data.SqlClient
Imports System.Threading
Public Class Form_ReorgEldevik

    Private Sub Form_ReorgEldevik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' StartWork runs on its own thread and passes its reads and writes of the controls to the
        ' UI thread through Invoke.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    ''' <summary>
    ''' Shared index into both demo name lists; it keeps its value between runs, so a second
    ''' anonymization continues where the first stopped.
    ''' </summary>
    Private DemoNamenPos As Integer = 0
    ''' <summary>
    ''' Both lists hold 74 entries and are read at the same index, so entry n here is paired with
    ''' entry n of DemoVornamen; a first-name list shorter than this one would throw before the
    ''' index wraps.
    ''' </summary>
    Private DemoNachnamen() As String = New String() {"Bäcker", "Stratuske", "Besenberg", "Knickfelder", _
                                                      "Müller", "Moussaoui", "Fischer", "Ikarus", "Gültig", _
                                                      "Rheumen", "Trepter", "Gerber", "Berger", "Kassler", _
                                                      "Merbusch", "Trennung", "Starkt", "Merlin", "Kost", "Ost", "Witz", _
                                                        "Prostler", "Ambacher", "Amsel", "Merkrat", "Blister", "Christmann", _
                                                        "Clemens", "DANLOWSKI", "Eller", "Gracht", "Gündelhöfer", "Hinterhuber", _
                                                        "Hintergruber", "Igelheimer", "Kaiser", "Kaiser", "Kemper", "Kohlgrüber", _
                                                        "Kubiak", "Leitmayer", "Meyer", "Maier", "Mischler", "Müller", "Müllerfeld", _
                                                        "Perleberg", "Richtscheid", "Scheffler", "Schmidt", "Schmitt", "Schulz", "Schulz", _
                                                        "Mertens", "Weitershagen", "Zaffarana", "Ziller", "Kampmann", "Müller", "Weberknecht", _
                                                        "Weberknecht", "Magerer", "Weber", "Weber", "Duck", "Hunnen", "König", "Lowenherz", _
                                                        "Müller", "Zahn", "Zellmer", "Klöpfer", "Klöpfer", "Urner"}

    Private DemoVornamen() As String = New String() {"Elke", "Karin", "Augusta", "Claere", _
                                                     "Jan Ullrich", "Abdellah", "Ottokar", _
                                                     "Appolonia", "Norbert", "Renate", "Cläre", _
                                                     "Hubert", "Claere", "Georg", "Edith", "Otto", _
                                                     "Cläre", "Erna", "Sandra Anna Maria", _
                                                     "Franz Leonard Hagen", _
                                                     "Marlies", "Marcus", _
                                                     "Elisabeth", "Frieda", "Marianne", "Franziska", _
                                                     "Juliane", "Joachim", "VALERIA", "Friedrich", _
                                                     "Maximil.", "Jörg", "Hannelore", "Xaver", _
                                                     "Sybille", "Helmut", "Ursula", "Harry", "Nora", _
                                                     "Albert", "Franz", "Anna", "Friedrich", "Klaus", _
                                                     "Ferdinand", "Sebastian", "Sylvia", "Elvira", _
                                                     "Carmen", "Alfred", "Klaus", "Annemarie", _
                                                     "Bettina", "Sylvia", "Rainer", "Mario", "Marion", _
                                                     "Michael", "Patrick", "Yvonne", "Iris", "Edith", _
                                                     "Christian", "Klaus", "Daisy", "Attila", "Artus", _
                                                     "Richard", "Lieschen", "Markus", "Daniel", "Lars", _
                                                     "Lars", "Martin"}

    Private AnonymWorker As Threading.Thread
    Private worker As System.Threading.Thread

    ''' <summary>
    ''' Appends a line to a log made of five text boxes: each entry moves up one box, the oldest in
    ''' TextBox1 is dropped, and the new value lands in TextBox5. Calls from another thread re-enter
    ''' this method on the UI thread through Invoke and block until it has run.
    ''' </summary>
    Private Sub TextBoxNeuerEintrag(ByVal value As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf TextBoxNeuerEintrag), value)
            Return
        End If
        TextBox1.Text = TextBox2.Text
        TextBox2.Text = TextBox3.Text
        TextBox3.Text = TextBox4.Text
        TextBox4.Text = TextBox5.Text
        TextBox5.Text = value
    End Sub

    Private Sub FortschrittSetzen(ByVal value As Integer)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Integer)(AddressOf FortschrittSetzen), value)
            Return
        End If
        ProgressBar1.Value = value
    End Sub

    ''' <summary>
    ''' Runs the given read on the UI thread when called from the worker and returns its result
    ''' boxed as Object, so callers convert it with CBool or Convert.
    ''' </summary>
    Private Function UIWert(ByVal f As Func(Of Object)) As Object
        If Me.InvokeRequired Then Return Me.Invoke(f)
        Return f()
    End Function

    Private Sub Patientendaten_anonymisieren()
        Patientendaten_anonymisieren_worker()
    End Sub

    ''' <summary>
    ''' Runs synchronously on the UI thread; the Refresh calls repaint the log because no messages
    ''' are processed until the loop ends.
    ''' </summary>
    Private Sub Patientendaten_anonymisieren_worker()
        Dim PatList() As ClassPPPatient

        TextBoxNeuerEintrag("Patienten anonymisieren...")
        Me.Refresh()
        PatList = DBPat_LoadAllPatient()
        TextBoxNeuerEintrag(CStr(PatList.Length) + " Patienten gefunden")
        TextBoxNeuerEintrag("Bitte warten!")
        Me.Refresh()
        Threading.Thread.Sleep(100)
        Dim Rec As ClassPPPatient
        Dim i As Integer = 0
        Dim Max As Integer = 0
        Dim Progress As Integer
        Max = PatList.Length
        For Each Rec In PatList
            i = i + 1
            Rec.setNachname(DemoNachnamen(DemoNamenPos))
            Rec.setVorname(DemoVornamen(DemoNamenPos))
            DemoNamenPos = DemoNamenPos + 1
            ' Wrapping on the surname length reuses the lists cyclically: with 80 patients,
            ' patient 75 gets index 0 again.
            If DemoNamenPos >= DemoNachnamen.Length Then DemoNamenPos = 0
            TextBoxNeuerEintrag(Rec.getNachname + ", " + Rec.getVorname)
            DBPat_Save(Rec)
            ' Percentage of patients done, e.g. 50 of 200 gives 25; the loop body never runs for
            ' an empty list, so Max is not zero here.
            Progress = CInt(i * 100 / Max)
            ProgressBar1.Value = Progress
        Next
    End Sub

    Private Sub btn_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start.Click
        If Me.chkbx_Anonymize.Checked = True Then
            ' Button2 as default makes Cancel the preselected choice, so pressing Enter does not
            ' start the destructive run.
            If MessageBox.Show("Achtung alle Daten gehen verloren!!!", "", _
                               MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, _
                               MessageBoxDefaultButton.Button2) = DialogResult.OK Then
                ' Patient names are replaced completely before the worker starts; the worker then
                ' sees the checkbox still checked and anonymizes the appointments as well.
                Patientendaten_anonymisieren()
                WorkerStarten()
            End If
        Else
            WorkerStarten()
        End If

    End Sub

    Private Sub WorkerStarten()
        ' Disabling Start keeps a second click from creating another thread while one is running,
        ' so worker refers to the single running thread.
        Me.btn_start.Enabled = False
        worker = New System.Threading.Thread(AddressOf StartWork)
        worker.Start()
    End Sub

    Private Sub StartWork()
        Dim Termin As ClassTermin
        Dim MaxNr As Integer = 0
        Dim MaxCount As Integer = 0
        Dim TerminIDs() As Integer
        Dim Pat As ClassPPPatient
        Dim Progress As Integer
        Dim KAN As String = ""
        Try
            MaxNr = Convert.ToInt64(UIWert(Function() Me.txt_patNRMax.Text))
        Catch ex As Exception

        End Try

        TextBoxNeuerEintrag("Alle Termine holen...")

        TerminIDs = DBGetAlleTerminIDs()

        Dim i As Integer = 0
        MaxCount = 0
        ' The loop runs over every index of TerminIDs; with no IDs the bound is -1 and the loop is
        ' skipped.
        MaxNr = TerminIDs.Length - 1
        For i = MaxCount To MaxNr
            TextBoxNeuerEintrag("Hole ID:" + CStr(TerminIDs(i)))
            ' Checkbox values are read through UIWert on every iteration, so changing them during
            ' a run affects only the appointments not yet processed.
            Termin = DBGetTerminZuID(TerminIDs(i), Nothing, CBool(UIWert(Function() Me.cbx_OldMethod.Checked)))
            If Termin Is Nothing = False Then
                TextBoxNeuerEintrag("Update:" + i.ToString)
                If CBool(UIWert(Function() Me.chkbx_Anonymize.Checked)) = True Then
                    Termin.setText(AnonymizeText(Termin.getText))
                    ' Only appointments with a patient AIS number get a new patient label; if the
                    ' patient cannot be loaded or a part is missing, the catch leaves the label
                    ' empty rather than stopping the run.
                    If Termin.Pat_NR_AIS = "" = False Then
                        Pat = DBPat_LoadbyAIS(Termin.Pat_NR_AIS)
                        Try
                            Termin.PatName_text = Pat.getVorname + ", " + Pat.getNachname + " " + Pat.getGeburtsdatum.ToShortDateString
                        Catch ex As Exception
                            Termin.PatName_text = ""
                        End Try
                    End If
                End If
                ' A failed save is reported in a message box and the loop continues with the next
                ' ID.
                Try
                    DBSetTermin(Termin, True)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            Else
                ' When no appointment object comes back for the ID, the record is handed to
                ' DBUpdateTerminByIDForReorg instead of being saved.
                TextBoxNeuerEintrag("Update:" + i.ToString)
                DBUpdateTerminByIDForReorg(TerminIDs(i))
            End If
            ' Progress is measured against the last index: with 5 IDs MaxNr is 4, so i = 2 gives
            ' 50 and i = 4 gives 100; a single ID makes MaxNr zero, hence the fixed 100.
            If MaxNr > 0 Then
                Progress = CInt((i * 100) / MaxNr)
            Else
                Progress = 100
            End If
            FortschrittSetzen(Progress)
        Next
    End Sub

    Private TextPos As Integer = 0
    Private NeuerText() As String = New String() {"Gips ab", "Gips dran", "Einrenken", _
                                                  "Blut abnehmen", "Untersuchung", _
                                                  "Rezept ausstellen", "Hausbesuch", _
                                                  "Vertreter", "Telefongespräch", _
                                                  "Röntgen"}

    ''' <summary>
    ''' Returns the next entry of NeuerText regardless of the input; because the index is advanced
    ''' before reading, the first call yields index 1 and index 0 comes only on the tenth call,
    ''' after the wrap.
    ''' </summary>
    Private Function AnonymizeText(ByVal Text As String) As String
        TextPos = TextPos + 1
        If TextPos >= NeuerText.Length Then TextPos = 0
        Return NeuerText(TextPos)
    End Function

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        If worker Is Nothing = False Then worker.Abort()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Abort followed by Join waits until the worker thread has ended before the form goes away;
    ''' the close button's own Abort leads here as well through Close.
    ''' </summary>
    Private Sub Form_ReorgEldevik_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If worker Is Nothing = False Then
            worker.Abort()
            worker.Join()
        End If
    End Sub

    Private Sub txt_patNRMax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_patNRMax.TextChanged
        ' The three action buttons stay disabled until this exact text is typed; nothing here
        ' disables them again.
        If Me.txt_patNRMax.Text = "Losjetzt" Then
            Me.btn_start.Enabled = True
            Me.btn_TermineVerschieben.Enabled = True
            Me.btn_DBreorg.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TermineVerschieben.Click
        Dim FTNV As New Form_TermineNachVorn
        ' ShowDialog blocks this form until Form_TermineNachVorn is closed.
        FTNV.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. Each statement removes link rows whose termin_id no longer exists in
    ''' tbl_termine, and the count returned by ExecuteNonQuery is logged; link rows with a NULL
    ''' termin_id are not matched by NOT IN and stay.
    ''' </summary>
    Private Sub btn_DBreorg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DBreorg.Click
        Dim cmd As System.Data.IDbCommand
        TextBoxNeuerEintrag("Starte allgemeine")
        TextBoxNeuerEintrag("Reorganisation der DB...")
        TextBoxNeuerEintrag("...")
        TextBoxNeuerEintrag("Prüfe Terminrealtionen primär!")
        cmd = DBSetSQLCommand("delete from tbl_termineressourcen where termin_id not in (select termin_id from tbl_termine)", Nothing)
        TextBoxNeuerEintrag(cmd.ExecuteNonQuery.ToString + " Zeilen betroffen und gelöscht")
        TextBoxNeuerEintrag("Prüfe Terminrealtionen sekundär!")
        cmd = DBSetSQLCommand("delete from tbl_termineprimaryressourcen where termin_id not in (select termin_id from tbl_termine)", Nothing)
        TextBoxNeuerEintrag(cmd.ExecuteNonQuery.ToString + " Zeilen betroffen und gelöscht")

        TextBoxNeuerEintrag("Fertig")
    End Sub
End Class
