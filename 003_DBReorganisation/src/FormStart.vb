' Compacts a Jet .mdb database whose folder and file name are kept in reorg.ini next to the
' executable. Load reads both settings into DB_Pfad and DB_Datei, a click on the text box lets the
' user pick another file, and closing the form writes both back. Start can first copy a dated
' backup. It then renames the database to ReorgTemp.mdb, compacts that file back under the
' original name through JRO, and deletes the temporary file. If a step fails after the rename, the
' temporary file is moved back so the original name again holds a database.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Data.OleDb
Imports JRO

Public Class FormStart

    ''' <summary>
    ''' Inside this form, these fields hide the public variables of the same name in ModINI, so the
    ''' module's copies are never read or set here.
    ''' </summary>
    Dim DB_Pfad As String
    Dim DB_Datei As String
    Dim DB_SOURCE As String = "Data source="
    Dim DB_Provider As String = "Provider=Microsoft.Jet.OLEDB.4.0;"


    Private Sub FormStart_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveINISettings()
    End Sub

    Private Sub FormStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadINISettings()
        txt_Datei.Text = DB_Pfad & "\" & DB_Datei
    End Sub

    Private Sub Button_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Start.Click
        Dim ok As Boolean = False
        If Not CheckBox_Sicherung.Checked Then
            Dim result As Integer
            ' The second button, No, is the default, so pressing Enter does not skip the backup.
            result = MessageBox.Show("Wollen Sie wirklich keine Datensicherung Ihrer Datenbank erstellen", "WICHTIG", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If result = DialogResult.Yes Then
                ok = True
            Else
                ok = False
            End If
        Else
            ok = True
        End If


        If ok Then
            ' When DBReorg fails it has already shown the exception text, so the user sees two
            ' messages.
            If DBReorg() Then
                MessageBox.Show("Reorganisation komplett")
            Else : MessageBox.Show("Fehler... ")
            End If
        End If

    End Sub

    'Function DBReorg kopiert die DB-Daten in eine temporäre MDB
    'und fügt Sie über Compact and Repair wieder in die alte DB ein
    'Somit geht der Platz frei
    Private Function DBReorg() As Boolean
        Dim ok As Boolean = False
        Dim verschoben As Boolean = False
        Try

            'Eventuell eine Datensicherung erstellen
            If CheckBox_Sicherung.Checked Then
                Dim DBSource As String = DB_Pfad & "\" & DB_Datei
                ' The name is "Sicherung" plus the date as dd.MM.yyyy, "_", and the time as HHmm.
                ' File.Copy does not overwrite, so a second run in the same minute throws here,
                ' before anything has been renamed.
                Dim DBDest As String = DB_Pfad & "\Sicherung" & System.DateTime.Now.ToString("dd.MM.yyyy") & "_" & System.DateTime.Now.ToString("HHmm") & ".mdb"
                File.Copy(DBSource, DBDest)
            End If

            'MDB im gleichen Pfad in die temporäre MDB umbenennen
            System.IO.File.Move(DB_Pfad & "\" & DB_Datei, DB_Pfad & "\ReorgTemp.mdb")
            ' From here until compaction succeeds, the original name is missing, and the Catch
            ' block must restore it.
            verschoben = True

            'Mach die Reorg mit der JET.DLL
            Dim justEngine As JRO.JetEngine = New JRO.JetEngineClass
            Dim strDBCS As String
            Dim strTempCS As String

            strTempCS = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DB_Pfad & "\ReorgTemp.mdb;"
            strDBCS = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DB_Pfad & "\" & DB_Datei & ";"

            ' Reads ReorgTemp.mdb and writes the compacted copy to the original path, which the
            ' rename has left free.
            justEngine.CompactDatabase(strTempCS, strDBCS)
            ' The compacted database is in place again, so a later failure must not replace it
            ' with ReorgTemp.mdb.
            verschoben = False

            'Temp. DB löschen
            File.Delete(DB_Pfad & "\ReorgTemp.mdb")

            ok = True
        Catch ex As Exception
            ' Any partial output at the original path is removed first so the move can succeed.
            ' Errors during the restore are swallowed so the message below is still shown.
            If verschoben AndAlso File.Exists(DB_Pfad & "\ReorgTemp.mdb") Then
                Try
                    If File.Exists(DB_Pfad & "\" & DB_Datei) Then File.Delete(DB_Pfad & "\" & DB_Datei)
                    File.Move(DB_Pfad & "\ReorgTemp.mdb", DB_Pfad & "\" & DB_Datei)
                Catch
                End Try
            End If
            MessageBox.Show("Fehler bei der Reorganisation" & vbCrLf & ex.Message & vbCrLf & "Dieser Text wurde in die Zwischenablage kopiert")
            ok = False
        End Try

        Return ok
    End Function

    'INI-Einstellungen lesen
    Private Sub LoadINISettings()
        ' A missing key gives an empty string, which turns the displayed path into "\" followed by
        ' the file name.
        DB_Pfad = IniReadString("Main", "Pfad", Application.StartupPath & "\reorg.ini")
        DB_Datei = IniReadString("Main", "File", Application.StartupPath & "\reorg.ini")
    End Sub
    'INI-Einstellungen speichern
    Private Sub SaveINISettings()
        ' Runs on every close, even when nothing changed.
        IniWriteString("Main", "Pfad", DB_Pfad, Application.StartupPath & "\reorg.ini")
        IniWriteString("Main", "File", DB_Datei, Application.StartupPath & "\reorg.ini")
    End Sub

    Private Sub txt_Datei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Datei.Click
        Dim dlgOpen As New OpenFileDialog
        dlgOpen.Multiselect = False
        Try
            dlgOpen.FileName = DB_Pfad & "\" & DB_Datei
        Catch ex As Exception
        End Try

        ' Only OK changes the stored location. Cancel keeps the previous path.
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' DB_Pfad has no trailing separator. That matches the "\" joins used elsewhere.
            DB_Pfad = Path.GetDirectoryName(dlgOpen.FileName)
            DB_Datei = Path.GetFileName(dlgOpen.FileName)
            txt_Datei.Text = DB_Pfad & "\" & DB_Datei
        End If

    End Sub
End Class
