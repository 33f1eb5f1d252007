' Reads a line-based source file on a background thread and groups its lines into blocks that
' start at field code "8000". For each block whose "8000" line carries "6100", it lists the
' block's ID and the paired values of two user-chosen field codes as tab-separated lines in the
' result list box. The worker reaches the list box, progress bar and save button only through
' Invoke-marshalling helpers. The save handler then turns each listed line into a recall and
' passes it to DBRecall_SetRecall.
Imports System.IO
Imports System.Threading

Public Class Form_ImportRecalls
    Dim worker As Thread

    Dim CodePage As Integer


    Private Sub btn_SelectFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectFile.Click
        Dim o As New OpenFileDialog
        o.Multiselect = False
        If o.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txt_SrcFile.Text = o.FileName
            ' The destination defaults to the source path with its extension replaced, so a source
            ' named in.bdt gives in.txt in the same folder.
            Me.txt_DestFile.Text = Path.ChangeExtension(Me.txt_SrcFile.Text, ".txt")
        End If
    End Sub

    Private Sub btn_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Start.Click
        Me.lbox_Result.Items.Clear()

        ' A new thread is created on each click; IsBackground means it does not keep the process
        ' alive when the form's application exits.
        worker = New Thread(AddressOf Me.StartWorker)
        worker.IsBackground = True
        worker.Start()
    End Sub


    Private Sub StartWorker()
        Dim strFileLine As String = Nothing
        Dim strLen As String = Nothing

        Dim FileLines As Collection
        Dim fs As System.IO.FileStream = Nothing
        Try
            fs = New System.IO.FileStream(Me.txt_SrcFile.Text, IO.FileMode.Open, IO.FileAccess.Read)
        Catch ex As Exception
            MessageBox.Show("Fehler im Thread" & ex.Message)
            Exit Sub
        End Try
        CodePage = 437
        Dim sr As System.IO.StreamReader
        ' A code page of 0 selects Encoding.Default; any other value is resolved through
        ' Encoding.GetEncoding.
        If CodePage = 0 Then
            sr = New System.IO.StreamReader(fs, System.Text.Encoding.Default)
        Else
            sr = New System.IO.StreamReader(fs, System.Text.Encoding.GetEncoding(CodePage))
        End If

        Dim strKeyID_Datum0, strKeyID_Inhalt0 As String
        Dim cESV_Datum, cESV_Inhalt As Collection
        Dim strStartedPat, StartedPat As String
        Dim bStart As Boolean

        strStartedPat = Nothing


        StartedPat = Nothing

        cESV_Datum = New Collection
        cESV_Inhalt = New Collection

        FileLines = New Collection


        ' These user-entered codes are tested after the fixed "8000" and "3000" cases, and Select
        ' Case takes the first match, so entering either fixed code here never collects anything.
        strKeyID_Datum0 = Me.txt_FKBez.Text
        strKeyID_Inhalt0 = Me.txt_FKInh.Text
        bStart = False

        Try
            strFileLine = sr.ReadLine
            While strFileLine IsNot Nothing
                ' Each line has a 3-character length, then a 4-character field code, then the
                ' content from index 7. A line shorter than 7 characters is skipped.
                If strFileLine.Length < 7 Then
                    strFileLine = sr.ReadLine
                    Continue While
                End If
                ' For a line "0108000XYZ", GetFK returns "8000" and GetSA returns "XYZ". The
                ' length check above guarantees the substrings are valid.
                Select Case GetFK(strFileLine)
                    Case "8000"
                        If GetSA(strFileLine) = "6100" Then
                            ' The previous block, if one was active, is written out before fresh
                            ' collections replace the old ones.
                            If bStart Then
                                PatDataSave(StartedPat, cESV_Datum, cESV_Inhalt)
                            End If

                            StartedPat = ""

                            cESV_Datum = New Collection
                            cESV_Inhalt = New Collection
                            bStart = True
                        Else
                            If bStart Then
                                PatDataSave(StartedPat, cESV_Datum, cESV_Inhalt)
                            End If
                            StartedPat = ""

                            cESV_Datum = New Collection
                            cESV_Inhalt = New Collection
                            bStart = False
                        End If
                    Case "3000"
                        If bStart Then
                            ' Within an active block, the last "3000" line wins as the ID.
                            StartedPat = GetSA(strFileLine)
                        End If
                    Case strKeyID_Datum0
                        If bStart Then
                            cESV_Datum.Add(GetSA(strFileLine))
                        End If
                    Case strKeyID_Inhalt0
                        If bStart Then
                            cESV_Inhalt.Add(GetSA(strFileLine))
                        End If

                End Select
                ' Position counts bytes already pulled into the reader's buffer, so the bar can
                ' run ahead of the line being parsed. For example, 512 of 2048 bytes gives 25.
                SetProgress(CInt(fs.Position / fs.Length * 100))

                strFileLine = sr.ReadLine
            End While
            ' This writes out the final block. If no block is active, StartedPat is "" or Nothing,
            ' which VB compares equal to "", so nothing is added.
            PatDataSave(StartedPat, cESV_Datum, cESV_Inhalt)

            sr.Close()
            EnableSaveButton()
        Catch ex As Exception
            sr.Close()
            MessageBox.Show("Fehler im Thread" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Dates and contents are paired by their 1-based position. If the counts differ, a message is
    ''' shown and the whole block is dropped.
    ''' </summary>
    Private Sub PatDataSave(ByVal PatID As String, ByVal Datum As Collection, ByVal Inhalt As Collection)
        If PatID <> "" Then
            If Datum.Count = Inhalt.Count Then
                For nIdx As Integer = 1 To Datum.Count
                    AddResultLine(PatID & vbTab & Datum.Item(nIdx) & vbTab & Inhalt.Item(nIdx))
                Next
            Else
                MessageBox.Show("Datum und Inhalt haben verschiedene längen.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds one line only when all three strings are non-empty. It writes straight to the list box
    ''' rather than through AddResultLine.
    ''' </summary>
    Private Sub PatDataSave(ByVal PatID As String, ByVal Email As String, ByVal EmailKZ As String, ByRef List As Collection)
        If (PatID <> "") And (Email <> "") And (EmailKZ <> "") Then
            Me.lbox_Result.Items.Add(PatID & vbTab & EmailKZ & vbTab & Email)
        End If

    End Sub

    Private Function GetFK(ByVal str As String) As String
        GetFK = str.Substring(3, 4)
    End Function

    Private Function GetSA(ByVal str As String) As String
        GetSA = str.Substring(7)
    End Function

    Private Function GetLen(ByVal str As String) As String
        GetLen = str.Substring(0, 3)
    End Function

    ''' <summary>
    ''' Invoke blocks the worker until the UI thread has added the line, so lines keep their file
    ''' order.
    ''' </summary>
    Private Sub AddResultLine(ByVal line As String)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf AddResultLine), line)
        Else
            Me.lbox_Result.Items.Add(line)
        End If
    End Sub

    Private Sub SetProgress(ByVal value As Integer)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Integer)(AddressOf SetProgress), value)
        Else
            Me.ProgressBar1.Value = value
        End If
    End Sub

    Private Sub EnableSaveButton()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf EnableSaveButton))
        Else
            Me.btn_SaveFileLines.Enabled = True
        End If
    End Sub


    Private Sub frm_Start_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This lets the worker thread read the text boxes directly.
        Control.CheckForIllegalCrossThreadCalls = False

        Try
            ' Val yields 0 for text with no leading number. A failure to read the setting falls
            ' back to 437.
            CodePage = CInt(Val(IniReadString("Main", "CodePage", Application.StartupPath & "\Settings.ini")))

        Catch ex As Exception
            CodePage = 437

        End Try
    End Sub

    Private Sub btn_SaveFileLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveFileLines.Click
        ' Each line (PatID, date as ddMMyyyy, content) becomes a recall with one open step on that date.
        Dim myRecall As ClassRecall
        Dim Felder() As String
        Try
            For i As Integer = 0 To Me.lbox_Result.Items.Count - 1
                ' Splitting on tabs gives the ID, the ddMMyyyy date and the content. A content
                ' value holding a tab would be cut at that tab in Felder(2).
                Felder = Me.lbox_Result.Items.Item(i).ToString.Split(vbTab)
                myRecall = New ClassRecall
                ' Val takes the leading numeric part of the ID and gives 0 if there is none.
                myRecall.PatID = Val(Felder(0))
                myRecall.Bez = Felder(2)
                ReDim myRecall.items(0)
                myRecall.items(0) = New ClassRecallItem
                myRecall.items(0).Bez = Felder(2)
                myRecall.items(0).Memo = ""
                myRecall.items(0).TWMQJ = "t"
                ' The eight date digits are rebuilt as dd.MM.yyyy and parsed with the current
                ' culture. Fewer than eight characters throws, which ends the loop through the
                ' Catch.
                myRecall.items(0).DatRecall = Convert.ToDateTime(Felder(1).Substring(0, 2) & "." & Felder(1).Substring(2, 2) & "." & Felder(1).Substring(4, 4)).Date
                myRecall.items(0).DatErledigt = New Date(1900, 1, 1)
                Call DBRecall_SetRecall(myRecall)
                ' This runs on the UI thread, so the bar is set directly. With 4 lines, the first
                ' pass gives (1/4)*100 = 25.
                ProgressBar1.Value = ((i + 1) / Me.lbox_Result.Items.Count) * 100
            Next
            MessageBox.Show("Fertig...")
        Catch ex As Exception
            MessageBox.Show("Fehler beim schreiben der Datei.." & ex.Message)
        End Try
    End Sub
End Class
