''' <summary>
''' Dialog that edits four print options stored as Boolean text in the "Druckdaten" section of
''' Kalender.ini in the application path. Loading reads each key into a radio button pair or a
''' checkbox and then sets the translated captions. OK writes all four keys back and closes with
''' DialogResult.OK; Cancel closes with DialogResult.Cancel and writes nothing. The Uhrzeit checkbox
''' is enabled only while the date representation is selected.
''' </summary>
Public Class FormDruckeinstellungen


    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        If rb_dauer.Checked Then
            ' Dauer is True when the end date is shown as a duration and False when it is shown as
            ' a date.
            Call setSetting(getAppPath() & "Kalender.ini", "Druckdaten", "Dauer", True)
        Else
            Call setSetting(getAppPath() & "Kalender.ini", "Druckdaten", "Dauer", False)
        End If


        ' Uhrzeit is saved even when its checkbox is disabled, so its last value survives a switch
        ' to duration mode.
        Call setSetting(getAppPath() & "Kalender.ini", "Druckdaten", "Uhrzeit", cbx_uhrzeit.Checked)
        Call setSetting(getAppPath() & "Kalender.ini", "Druckdaten", "Trennlinien", cbx_lines.Checked)
        Call setSetting(getAppPath() & "Kalender.ini", "Druckdaten", "Kopfzeile", cbx_header.Checked)

        ' Callers using ShowDialog can check for OK to see whether the settings were saved.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private MyStyle As Class_FormStyle

    ' *******************************************************
    '              Form wird geladen
    ' *******************************************************
    Private Sub FormDruckeinstellungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mystr As String
        Dim mybool As Boolean

        ' This is a shared Control property, so the cross-thread check is turned off for every
        ' control in the process, not just this form.
        CheckForIllegalCrossThreadCalls = False


        ' *********** Form Style ***********
        MyStyle = New Class_FormStyle(Me, "Druckeinstellungen")

        mystr = getSetting(getAppPath() & "Kalender.ini", "Druckdaten", "Dauer")
        ' A missing or empty key counts as False, so a fresh ini shows the date mode with all
        ' boxes unchecked.
        If mystr = "" Then
            mybool = False
        Else
            mybool = Boolean.Parse(mystr)
        End If
        If mybool Then
            rb_dauer.Checked = True
        Else
            rb_datum.Checked = True
        End If
        mystr = getSetting(getAppPath() & "Kalender.ini", "Druckdaten", "Uhrzeit")
        If mystr = "" Then
            mybool = False
        Else
            mybool = Boolean.Parse(mystr)
        End If
        cbx_uhrzeit.Checked = mybool

        mystr = getSetting(getAppPath() & "Kalender.ini", "Druckdaten", "Trennlinien")
        If mystr = "" Then
            mybool = False
        Else
            mybool = Boolean.Parse(mystr)
        End If
        cbx_lines.Checked = mybool


        mystr = getSetting(getAppPath() & "Kalender.ini", "Druckdaten", "Kopfzeile")
        If mystr = "" Then
            mybool = False
        Else
            mybool = Boolean.Parse(mystr)
        End If
        cbx_header.Checked = mybool


#Region "i18n"
        setContext()
#End Region
    End Sub

    Private Sub rb_dauer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_dauer.CheckedChanged
        ' This handler runs on every state change of rb_dauer, both checking and unchecking.
        cbx_uhrzeit.Enabled = False
    End Sub

    Private Sub rb_datum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_datum.CheckedChanged
        cbx_uhrzeit.Enabled = True
    End Sub


#Region "i18n"
    Private Sub setContext()
        Me.Text = i18n("Printsettings")
        btn_ok.Text = i18n("OK")
        btn_abbrechen.Text = i18n("Cancel")

        Label1.Text = i18n("This setting affect the date search print too.")

        GBox_Ende.Text = i18n("enddate representation")
        rb_datum.Text = i18n("as date")
        rb_dauer.Text = i18n("as date duration")
        cbx_uhrzeit.Text = i18n("only time")

        cbx_lines.Text = i18n("With Lines")
        cbx_header.Text = i18n("With Header")
    End Sub
#End Region
End Class
