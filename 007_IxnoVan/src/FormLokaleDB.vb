' A dialog that lets the user switch between the origin database and a local copy named
' LokaleTermine.mdb in the application folder. The shared flag istLOKAL decides which mode is
' active. On load, the checkbox mirrors that flag and only the one switch button that fits the
' current mode is enabled. Each switch asks for confirmation, stops the connection, changes
' istLOKAL, starts the connection again, updates the controls and writes the flag to Kalender.ini.
' All visible texts come from i18n, where %0, %1 and %2 are filled from the string array in order.
Option Strict On
Option Explicit On 

Imports System.Windows.Forms
Imports System.IO

Public Class FormLokaleDB

    ''' <summary>
    ''' The two switch buttons are always set opposite to each other, so in local mode only the
    ''' delete button can be pressed, and in origin mode only the copy button.
    ''' </summary>
    Private Sub FormLokaleDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbx_lokal.Checked = istLOKAL
        btn_db_kopieren.Enabled = (Not istLOKAL)
        btn_db_loeschen.Enabled = istLOKAL
        setContext()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_db_kopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_db_kopieren.Click
        Dim msg As String
        msg = i18n("Please ensure that you have %0 access to the %1.", _
                               New String() {i18n("exclusive"), i18n("Origin Database")}) & vbNewLine
        msg = msg & i18n("Are you sure to copy the %0?", _
                                New String() {i18n("Origin Database")})
        If Windows.Forms.MessageBox.Show(msg, _
                       i18n("Database Copy"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The mode only changes if the copy succeeded. On failure, db_kopieren has already
            ' shown the error, and the controls and Kalender.ini keep their old state.
            If db_kopieren() Then
                ' auf die lokale Datenbank schalten
                DBStop()
                ' istLOKAL is changed only while the connection is stopped, and DBStart runs after
                ' the new value is set.
                istLOKAL = True
                DBStart()
                btn_db_loeschen.Enabled = True
                cbx_lokal.Checked = True
                btn_db_kopieren.Enabled = False
                ' aenderungen speichern
                setSetting(getAppPath() & "Kalender.ini", "Datenbank", "lokaleDatenbank", istLOKAL.ToString)
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btn_db_loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_db_loeschen.Click
        Dim msg As String
        msg = msg & i18n("Please ensure that you have %0 access to the %1.", _
                               New String() {"", i18n("Origin Database")}) & vbNewLine
        msg = msg & i18n("Do you want to delete the local database and access the origin database?")
        If Windows.Forms.MessageBox.Show(msg, i18n("Delete %0", _
                   New String() {i18n("Local Database")}), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' auf die orginaldatenbank schalten
            DBStop()
            ' The switch back to the origin mode happens before the file is deleted. The return
            ' value of db_loeschen is not checked, so a failed delete still leaves the controls
            ' and the setting in origin mode.
            istLOKAL = False
            DBStart()
            db_loeschen()
            btn_db_loeschen.Enabled = False
            cbx_lokal.Checked = False
            btn_db_kopieren.Enabled = True
            ' aenderungen speichern
            setSetting(getAppPath() & "Kalender.ini", "Datenbank", "lokaleDatenbank", istLOKAL.ToString)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Any exception from the lookup or the copy is caught. The user sees its message and gets
    ''' False; after a success message the result is True.
    ''' </summary>
    Private Function db_kopieren() As Boolean
        Dim Origin As String
        Dim Target As String
        Try
            ' Kopiert die Original Datenbank nach LokaleTermine.mdb
            '         aufpassen, die Datei ist hartkodiert, dies im Backup-Script nachfuehren
            Origin = gibDatenbanknamen()
            Target = getAppPath() & "LokaleTermine.mdb"
            ' Overwrite is True, so a local copy made earlier is replaced rather than causing an
            ' error.
            System.IO.File.Copy(Origin, Target, True)
        Catch ex As Exception
            Dim msg As String = i18n("The database could not be copied.") & vbNewLine
            msg = msg & ex.Message
            Windows.Forms.MessageBox.Show(msg, i18n("Local Database"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Windows.Forms.MessageBox.Show(i18n("Copy successful."), i18n("Local Database"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return True
    End Function

    ''' <summary>
    ''' File.Delete does not throw when the file is already missing, so that case also ends with the
    ''' success message and True.
    ''' </summary>
    Private Function db_loeschen() As Boolean
        Try
            ' Loescht die lokale Datenbank LokaleTermine.mdb
            '         aufpassen, die Datei ist hartkodiert, dies im Backup-Script nachfuehren
            System.IO.File.Delete(getAppPath() & "LokaleTermine.mdb")
        Catch ex As Exception
            Dim msg As String = i18n("The database could not be deleted.") & vbNewLine
            msg = msg & ex.Message
            Windows.Forms.MessageBox.Show(msg, i18n("Local Database"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Windows.Forms.MessageBox.Show(i18n("Delete successful."), i18n("Local Database"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return True
    End Function

    ''' <summary>
    ''' Nested i18n calls translate the inserted words too. For example, the copy button reads
    ''' "Switch to" followed by the translated "Local Database".
    ''' </summary>
    Private Sub setContext()
        Me.Text = i18n("Local Database")
        btn_ok.Text = i18n("OK")
        btn_db_kopieren.Text = i18n("Switch to %0", New String() {i18n("Local Database")})
        btn_db_loeschen.Text = i18n("Switch to %0", New String() {i18n("Origin Database")})
        cbx_lokal.Text = i18n("%0 in use", New String() {i18n("Local Database")})

        Label1.Text = i18n("Please notice!")

        ' The warning is built by appending three translated lines, each ending with a line break
        ' and the last with two.
        lbl_warnung.Text = i18n("The local database has following restrictions:") & vbNewLine
        lbl_warnung.Text = lbl_warnung.Text & i18n(" - no operations like %0, %1 and %2", _
                                New String() {i18n("New"), i18n("Change"), i18n("Delete")}) & vbNewLine
        lbl_warnung.Text = lbl_warnung.Text & i18n(" - menuitems %0, %1 and %2 are disabled", _
                                New String() {i18n("Ressources"), i18n("Order"), i18n("Groups")}) & vbNewLine & vbNewLine
    End Sub

End Class
