' Imports patient records from a line-based export file into the patient database in two steps the
' user starts. The Start button runs StartWorker on a background thread. It splits each line into
' a three-character prefix, a four-character field code and the remaining content, gathers each
' record's fields, and adds one tab-separated row per patient to lbox_Result. btn_SaveFileLines is
' enabled only after a read finishes without error. Its handler splits those rows back into the
' same ten positions and passes each patient to DBPat_Save. Worker updates to the list, progress
' bar and button reach the UI thread through the AddResultLine and Set helpers.
Imports System.IO
Imports System.Threading
Public Class Form_ImportPatient

    ''' <summary>
    ''' The single background reader; btn_Start_Click checks it so that only one read runs at a
    ''' time.
    ''' </summary>
    Private worker As Thread
    Private Sub btn_SelectFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectFile.Click
        Dim [OF] As New OpenFileDialog
        [OF].Multiselect = False
        If [OF].ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txt_SrcFile.Text = [OF].FileName
            ' Suggests a destination path beside the source with only the extension replaced, e.g.
            ' C:\data\export.dat becomes C:\data\export.txt.
            Me.txt_DestFile.Text = Path.ChangeExtension(Me.txt_SrcFile.Text, ".txt")
        End If
    End Sub

    Private CodePage As Integer
    Private Sub btn_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Start.Click


        ' A click while the reader is still running is ignored, so two reads never fill the same
        ' list at once.
        If worker IsNot Nothing AndAlso worker.IsAlive Then Return
        ' Saving stays disabled until StartWorker finishes without an exception and re-enables it
        ' through SetSaveEnabled.
        btn_SaveFileLines.Enabled = False
        lbox_Result.Items.Clear()

        worker = New Thread(AddressOf StartWorker)
        ' A background thread does not keep the process alive if the form is closed during a read.
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub btn_SaveFileLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveFileLines.Click
        Dim TempGeburtsdatum, TempEmail, TempEmailKZ, TempPatID As String
        Dim EmailList As Collection
        TempPatID = ""
        TempEmail = ""
        TempGeburtsdatum = ""
        TempEmailKZ = ""
        Dim DataToFile As New Collection
        EmailList = New Collection
        Dim mypat As ClassPPPatient
        Try
            ' Tab positions 0 to 9 follow the order StartWorker writes them in: number, title,
            ' first name, last name, birth date, street, postcode, town, gender, phone.
            For i As Integer = 0 To Me.lbox_Result.Items.Count - 1
                mypat = New ClassPPPatient
                mypat.setPatientennummer(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(0))
                mypat.setTitel(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(1))
                mypat.setVorname(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(2))
                mypat.setNachname(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(3))
                ' The date was written with ToShortDateString and is parsed back with the current
                ' culture; a record without a 3103 line carries 01.01.1900.
                mypat.setGeburtsdatum(Convert.ToDateTime(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(4)).Date)
                mypat.setStrasse(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(5))
                mypat.setPlz(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(6))
                mypat.setOrt(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(7))
                mypat.setGeschlecht(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(8))
                mypat.setTel(Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)(9))
                Call DBPat_Save(mypat)

                ' Scales the index over Count - 1 so the last row reaches 100: with five rows, i =
                ' 2 gives 2 / 4 * 100 = 50. A single row goes straight to 100, which also avoids
                ' dividing by zero.
                If lbox_Result.Items.Count > 1 Then
                    ProgressBar1.Value = (i / (lbox_Result.Items.Count - 1)) * 100
                Else
                    ProgressBar1.Value = 100
                End If
            Next

            MessageBox.Show("Fertig...")

        Catch ex As Exception
            MessageBox.Show("Fehler beim schreiben der Datei.." & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the export line by line on the worker thread. Each patient is collected between "8000"
    ''' lines and written to lbox_Result as ten tab-separated fields. A line shorter than seven
    ''' characters is skipped. Any exception ends the whole read and leaves btn_SaveFileLines
    ''' disabled.
    ''' </summary>
    Private Sub StartWorker()
        Dim f As FileStream = Nothing
        Try
            ' If the file cannot be opened, the worker reports it and exits, leaving the list
            ' empty and saving disabled.
            f = New FileStream(Me.txt_SrcFile.Text, FileMode.Open, FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show("Fehler im Thread" & ex.Message)
            Return
        End Try
        CodePage = 437
        Dim sr As StreamReader
        If CodePage = 0 Then
            sr = New StreamReader(f, System.Text.Encoding.Default)
        Else
            sr = New StreamReader(f, System.Text.Encoding.GetEncoding(CodePage))
        End If

        Dim aktLine As String = Nothing
        Dim EmailTemp As String = Nothing
        Dim PatientenNummer As String = Nothing
        Dim EmailKZTemp As String = Nothing
        Dim PatID As String = ""
        Dim NameTemp As String = ""
        Dim GebMiTemp As Date
        Dim EmailList As Collection
        Dim FKKW, FKINH As String
        EmailList = New Collection
        FKKW = Me.txt_FKBez.Text
        FKINH = Me.txt_FKInh.Text
        Dim TitelTemp As String = ""
        Dim VornameTemp As String = ""
        Dim NachnameTemp As String = ""
        Dim CheckPLZ As String = ""
        Dim CheckOrt As String = ""
        Dim CheckStrasse As String = ""
        Dim CheckGEschlecht As Integer = 0
        Dim CheckTel As String = ""
        Dim patext As Boolean = False

        Try

            ' The loop reads one line ahead: each pass consumes aktLine and reads the next one at
            ' its end, so the skip branch must read as well or it would repeat the same line
            ' forever.
            aktLine = sr.ReadLine
            Do Until aktLine Is Nothing
                ' A line shorter than seven characters holds no field code and is skipped.
                If aktLine.Length < 7 Then
                    aktLine = sr.ReadLine
                    Continue Do
                End If

                ' For example, "01380006100" gives field code "8000" and content "6100".
                Select Case GetFK(aktLine)
                    Case "8000"
                        ' 8000 with content 6100 opens a patient record, and any other 8000 closes
                        ' the current one. In both cases the open record is emitted first and
                        ' every field is reset, so values never carry over into the next patient.
                        If GetSA(aktLine) = "6100" Then
                            If patext = True Then
                                AddResultLine(PatientenNummer & vbTab & TitelTemp & vbTab & VornameTemp & vbTab & NachnameTemp & vbTab & GebMiTemp.ToShortDateString & vbTab & CheckStrasse & vbTab & CheckPLZ & vbTab & CheckOrt & vbTab & CheckGEschlecht & vbTab & CheckTel)
                            End If

                            PatientenNummer = ""
                            TitelTemp = ""
                            VornameTemp = ""
                            NachnameTemp = ""
                            GebMiTemp = New Date(1900, 1, 1)
                            CheckStrasse = ""
                            CheckPLZ = ""
                            CheckOrt = ""
                            CheckGEschlecht = 0
                            CheckTel = ""
                            patext = True
                        Else
                            If patext = True Then
                                AddResultLine(PatientenNummer & vbTab & TitelTemp & vbTab & VornameTemp & vbTab & NachnameTemp & vbTab & GebMiTemp.ToShortDateString & vbTab & CheckStrasse & vbTab & CheckPLZ & vbTab & CheckOrt & vbTab & CheckGEschlecht & vbTab & CheckTel)
                            End If

                            PatientenNummer = ""
                            TitelTemp = ""
                            VornameTemp = ""
                            NachnameTemp = ""
                            GebMiTemp = New Date(1900, 1, 1)
                            CheckStrasse = ""
                            CheckPLZ = ""
                            CheckOrt = ""
                            CheckGEschlecht = 0
                            CheckTel = ""
                            ' With patext False, every field line is ignored until the next
                            ' 8000/6100 line.
                            patext = False
                        End If

                    Case "3000"
                        If patext = True Then
                            PatientenNummer = GetSA(aktLine)
                        End If

                    Case "3101"
                        If patext = True Then
                            NachnameTemp = GetSA(aktLine)
                        End If

                    Case "3102"
                        If patext = True Then
                            VornameTemp = GetSA(aktLine)
                        End If

                    Case "3103"
                        If patext = True Then
                            Try
                                ' Content "24121975" becomes "24.12.1975" and is parsed with the
                                ' current culture. Content shorter than eight characters, or an
                                ' invalid date, is ignored and keeps 01.01.1900.
                                GebMiTemp = Convert.ToDateTime(GetSA(aktLine).Substring(0, 2) & "." & GetSA(aktLine).Substring(2, 2) & "." & GetSA(aktLine).Substring(4, 4)).Date
                            Catch ex As Exception
                            End Try
                        End If

                    Case "3104"
                        If patext = True Then
                            TitelTemp = GetSA(aktLine)
                        End If

                    Case "3107"
                        If patext = True Then
                            CheckStrasse = GetSA(aktLine)
                        End If

                    Case "3112"
                        If patext = True Then
                            CheckPLZ = GetSA(aktLine)
                        End If

                    Case "3113"
                        If patext = True Then
                            CheckOrt = GetSA(aktLine)
                        End If


                    Case "3110"
                        If patext = True Then
                            ' Val takes the leading number, so "2" gives 2 and non-numeric content
                            ' gives 0.
                            CheckGEschlecht = Val(GetSA(aktLine))
                        End If

                    Case "3626"
                        If patext = True Then
                            ' Each 3626 line is appended with a trailing slash: contents "0301"
                            ' and "0302" give "0301/0302/".
                            CheckTel = CheckTel & GetSA(aktLine) & "/"
                        End If

                End Select
                ' StreamReader reads the file in buffered blocks, so Position marks how far the
                ' buffer has read and can run ahead of the current line. An empty file never
                ' enters the loop, so Length is never zero here.
                SetProgress((f.Position / f.Length) * 100)
                aktLine = sr.ReadLine

            Loop


            ' The last record has no following 8000 line, so it is emitted after the loop.
            If patext = True Then
                AddResultLine(PatientenNummer & vbTab & TitelTemp & vbTab & VornameTemp & vbTab & NachnameTemp & vbTab & GebMiTemp.ToShortDateString & vbTab & CheckStrasse & vbTab & CheckPLZ & vbTab & CheckOrt & vbTab & CheckGEschlecht & vbTab & CheckTel)
            End If
            sr.Close()
            SetSaveEnabled(True)
        Catch ex As Exception
            ' Closing the reader also closes the FileStream. Rows added before the error stay in
            ' the list, but saving remains disabled.
            sr.Close()

            MessageBox.Show("Fehler im Thread" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Invoke blocks the worker until the UI thread has added the row, so rows appear in file
    ''' order. On the UI thread InvokeRequired is False and the call takes the Else branch.
    ''' </summary>
    Private Sub AddResultLine(ByVal line As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf AddResultLine), line)
        Else
            Me.lbox_Result.Items.Add(line)
        End If
    End Sub

    ''' <summary>
    ''' StartWorker's percentage, a Double, is converted to Integer when it is passed in.
    ''' </summary>
    Private Sub SetProgress(ByVal value As Integer)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Integer)(AddressOf SetProgress), value)
        Else
            Me.ProgressBar1.Value = value
        End If
    End Sub

    Private Sub SetSaveEnabled(ByVal value As Boolean)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Boolean)(AddressOf SetSaveEnabled), value)
        Else
            Me.btn_SaveFileLines.Enabled = value
        End If
    End Sub

    ''' <summary>
    ''' Adds "PatID&lt;tab&gt;EmailKZ&lt;tab&gt;Email" to List only when all three values are
    ''' non-empty; otherwise List is left unchanged.
    ''' </summary>
    Private Sub PatDataSave(ByVal PatID As String, ByVal Email As String, ByVal EmailKZ As String, ByRef List As Collection)

        If PatID <> "" And Email <> "" And EmailKZ <> "" Then
            List.Add(PatID & vbTab & EmailKZ & vbTab & Email)
        End If


    End Sub

    ''' <summary>
    ''' Needs at least seven characters, which StartWorker guarantees by skipping shorter lines.
    ''' </summary>
    Private Function GetFK(ByVal str As String) As String

        Return str.Substring(3, 4)

    End Function

    ''' <summary>
    ''' Everything after the seven-character header; this is empty for a line of exactly seven
    ''' characters.
    ''' </summary>
    Private Function GetSA(ByVal str As String) As String

        Return str.Substring(7)
    End Function

    ''' <summary>
    ''' The three-character prefix, returned as text.
    ''' </summary>
    Private Function GetLen(ByVal str As String) As String


        Return str.Substring(0, 3)
    End Function

    Private Sub frm_Start_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' StartWorker passes its list box, progress bar and button updates to the UI thread; its
        ' remaining control reads from its own thread are allowed by this setting.
        Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        Try
            ' Val yields 0 for a missing or non-numeric value, the same as the fallback below; 0
            ' selects Encoding.Default in StartWorker's encoding branch.
            CodePage = Val(IniReadString("Main", "CodePage", Application.StartupPath & "\Settings.ini"))
        Catch ex As Exception
            CodePage = 0
        End Try

    End Sub

End Class
