' Updates a local installation from a server share whose path is read from the current user's
' registry. On load, the form reads the version of the server's main executable and looks up that
' version's file list in an INI file on the share. It then fills the grid with one row per file.
' Start runs CopyFiles on a background thread, which copies each row's file into the application's
' startup folder and updates that row's status. CopyFiles relies on the dbsource field that the
' load handler sets.
Imports Microsoft.Win32

Public Class UpdateFromServer
    Dim dbsource As String
    Dim worker As System.Threading.Thread

    ''' <summary>
    ''' Returns the named value under a fixed current-user registry key. A missing key or value, any
    ''' exception, or an empty result all yield StdValue.
    ''' </summary>
    Public Function GetStr(ByVal key As String, Optional ByVal StdValue As String = "") As String
        Dim rk As RegistryKey
        GetStr = StdValue
        Dim ergebnis As String

        Try
            rk = Registry.CurrentUser.OpenSubKey("Software").OpenSubKey("Praxis-Projekt").OpenSubKey("IxnoVan")
            ergebnis = rk.GetValue(key)

            GetStr = ergebnis
        Catch ex As Exception
            GetStr = StdValue
        Finally
            Try
                rk.Close()
            Catch ex2 As Exception
            End Try
        End Try

        If GetStr Is Nothing Or GetStr = "" Then GetStr = StdValue
    End Function
    Private Sub UpdateFromServer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        Try
            Dim arrFilesToCopy() As String

            ' The trailing backslash is required because file names are later appended by plain
            ' concatenation, e.g. share\bin\ & "a.dll".
            dbsource = System.IO.Path.Combine(GetStr("ServerUNC"), "bin")
            If Not dbsource.EndsWith("\") Then
                dbsource &= "\"
            End If

            Dim _fvi As FileVersionInfo = FileVersionInfo.GetVersionInfo(dbsource & "IxnoVan.exe")
            lbl_Info.Text &= vbNewLine & vbNewLine & "IxnoVan" & vbNewLine &
                             "Version:" & vbNewLine & _fvi.FileVersion
            Try
                arrFilesToCopy = ModINI.IniReadString("Main", "V" & _fvi.FileVersion, dbsource & "FilesToCopy.ini").Split(","c)
            Catch ex As Exception
                ReDim Preserve arrFilesToCopy(0)
                arrFilesToCopy(0) = "IxnoVan.exe"
            End Try

            'DataGridView mit Dateinamen füllen
            DataGridView.Rows.Clear()
            For Each strFile As String In arrFilesToCopy
                ' For an entry containing a star, only the folder before the last backslash is
                ' used and every file in that folder is listed, so "lib\*.dll" lists all of lib.
                ' The share prefix is stripped so the names stay relative.
                If strFile.Contains("*") Then
                    Try
                        For Each strLoopFileKey As String In System.IO.Directory.GetFiles(System.IO.Path.Combine(dbsource,
                                                                                             strFile.Substring(0, strFile.LastIndexOf("\"))))
                            Dim strFileRow() As String = {strLoopFileKey.Replace(dbsource, ""), "wait..."}
                            DataGridView.Rows.Add(strFileRow)
                        Next
                    Catch ex As Exception
                    End Try
                Else
                    Dim strFileRow() As String = {strFile, "wait..."}
                    DataGridView.Rows.Add(strFileRow)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Fehler: " & ex.Message)
            Me.Close()
        End Try
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_start_Click(sender As Object, e As EventArgs) Handles btn_start.Click
        ' A second click while a copy is still running is ignored.
        If worker IsNot Nothing AndAlso worker.IsAlive Then Exit Sub
        worker = New System.Threading.Thread(AddressOf CopyFiles)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Public Sub Wait(Seconds As Integer)
        Dim tmTime As DateTime = DateTime.Now.AddSeconds(Seconds)
        Do
        Loop While tmTime > DateTime.Now
    End Sub

    Private Shared Function IsInsideFolder(ByVal baseFolder As String, ByVal path As String) As Boolean
        ' Both paths are normalised first, so C:\App and C:\App\..\x.dll become C:\App\ and
        ' C:\x.dll; the second does not start with the first, so the result is False.
        Dim fullBase As String = System.IO.Path.GetFullPath(baseFolder.TrimEnd("\"c) & "\")
        Dim fullPath As String = System.IO.Path.GetFullPath(path)
        Return fullPath.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub CopyFiles()
        For Each row As DataGridViewRow In DataGridView.Rows
            ' Rows with an empty first cell, such as the grid's new-row line, are skipped.
            If Not row.Cells(0).Value Is Nothing Then
                Try
                    DataGridView.FirstDisplayedScrollingRowIndex = row.Index
                    row.Cells(1).Value = "in progress..."
                    Dim strTarget As String = System.Windows.Forms.Application.StartupPath & "\" & row.Cells(0).Value.ToString
                    If Not IsInsideFolder(System.Windows.Forms.Application.StartupPath, strTarget) Then
                        Throw New System.IO.IOException("Ungültiger Dateipfad: " & row.Cells(0).Value.ToString)
                    End If
                    System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(strTarget))
                    System.IO.File.Copy(dbsource & row.Cells(0).Value, System.Windows.Forms.Application.StartupPath & "\" & row.Cells(0).Value, True)

                    row.Cells(1).Value = "complete"
                Catch ex As Exception
                    ' A failure shows its message and marks only this row as error, and the loop
                    ' goes on with the next file.
                    MessageBox.Show(ex.Message)
                    row.Cells(1).Value = "error"
                End Try
            End If
        Next

        ' The main executable is started from the startup folder, and the form closed, only after
        ' every row has been handled.
        If cbx_StartKalender.Checked Then
            Dim processProg As New Diagnostics.Process
            processProg.StartInfo.FileName = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "IxnoVan.exe")
            processProg.Start()
            Me.Close()
        End If
    End Sub
End Class
