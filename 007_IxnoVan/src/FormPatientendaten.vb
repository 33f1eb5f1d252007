' A settings dialog for where patient data comes from and how patient names are shown, kept in the
' Patientendaten section of Kalender.ini under the application path. The Load handler reads each
' key, selects the matching source radio button and fills the fields, then calls setContext to set
' translated captions. The source radio handlers show or hide the group boxes that belong to each
' source. The OK handler checks the fields for the chosen source and writes them back, and both
' buttons close the dialog with a DialogResult for the caller to read.
Imports Qios.DevSuite.Components
Public Class FormPatientendaten
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm
#Region "Variables"
    ''' <summary>
    ''' Holds the style object built in Load for this form; nothing else in this class reads it.
    ''' </summary>
    Dim MyStyle As IxnoVan.Class_FormStyle

#End Region
#Region "Functions"

    ''' <summary>
    ''' Writes only the keys for the selected source, so values saved earlier for the other sources
    ''' stay in the INI. If a required field is blank it shows a message and returns before writing
    ''' anything, and the dialog stays open. If no source button is checked, Quelle is left as it
    ''' was, but the name order and the two checkbox keys are still written.
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Dim String_Var As String
        If rb_tm.Checked Then
            'Option TurboMed
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Quelle", "TurboMed")
        ElseIf rb_gdt.Checked Then
            'Option GDT
            If txt_input.Text.Trim = "" Then
                MessageBox.Show(i18n("Please insert inputfile"))
                Exit Sub
            End If
            If txt_output.Text.Trim = "" Then
                MessageBox.Show(i18n("Please insert outputfile"))
                Exit Sub
            End If
            String_Var = txt_input.Text.Trim
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Input-Datei", String_Var)
            String_Var = txt_output.Text.Trim
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Output-Datei", String_Var)
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Quelle", "GDT")
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Dateiloeschen", cbx_loeschen.Checked)
        ElseIf rb_anfrage.Checked Then
            'Option per Anfrage
            If txt_programm.Text.Trim = "" Then
                MessageBox.Show(i18n("Please insert programname"))
                Exit Sub
            End If
            If txt_orderfile.Text.Trim = "" Then
                MessageBox.Show(i18n("Please insert orderfile"))
                Exit Sub
            End If
            If txt_answerfile.Text.Trim = "" Then
                MessageBox.Show(i18n("Please insert answerfile"))
                Exit Sub
            End If
            String_Var = txt_programm.Text.Trim
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "RequestProgramm", String_Var)
            String_Var = txt_orderfile.Text.Trim
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "RequestOrderDatei", String_Var)
            String_Var = txt_answerfile.Text.Trim
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "RequestAntwortDatei", String_Var)
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Quelle", "Request")
        ElseIf rb_QMed.Checked Then
            'Option QMed
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Quelle", "Q-Med")
        End If
        ' Only two name-order buttons exist, so anything other than first-name-first is stored as
        ' False and means last name, first name.
        If rb_vornach.Checked Then 'sonst Nachname, Vorname
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "VorNachname", True)
        Else
            setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "VorNachname", False)
        End If

        setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Geburtsdatum", cbx_mitGeb.Checked)
        setSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Patientennummer", cbx_mitPat.Checked)

        ' Setting DialogResult before Close lets the caller that showed this form modally see OK;
        ' Cancel is handled the same way in btn_abbrechen_Click, which saves nothing.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' These four handlers set visibility without testing Checked, so each also runs when its
    ''' button is unchecked. The groups that end up visible depend on which handler runs last.
    ''' </summary>
    Private Sub rb_tm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_tm.CheckedChanged
        gbox_gdt_input.Visible = False
        gbox_gdt_output.Visible = False
        gbox_anfrage.Visible = False
    End Sub

    Private Sub rb_gdt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_gdt.CheckedChanged
        gbox_gdt_input.Visible = True
        gbox_gdt_output.Visible = True
        gbox_anfrage.Visible = False
    End Sub

    Private Sub rb_anfrage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_anfrage.CheckedChanged
        gbox_gdt_input.Visible = False
        gbox_gdt_output.Visible = False
        gbox_anfrage.Visible = True
    End Sub

    Private Sub rb_QMed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_QMed.CheckedChanged
        gbox_gdt_input.Visible = False
        gbox_gdt_output.Visible = False
        gbox_anfrage.Visible = False
    End Sub

    ''' <summary>
    ''' Checking a radio button here fires its CheckedChanged handler, which makes the saved
    ''' source's groups visible as the form opens.
    ''' </summary>
    Private Sub FormPatientendaten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False

        Dim tmpBoolean As Boolean
        Dim tmpString As String

        MyStyle = New Class_FormStyle(Me, "Anbindung AIS")

        'Init Form from INI
        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Quelle")
        ' A missing or unknown Quelle value falls back to the GDT option, so a fresh INI opens on
        ' the file-based setup.
        Select Case tmpString
            Case "TurboMed"
                rb_tm.Checked = True
            Case "GDT"
                rb_gdt.Checked = True
            Case "Request"
                rb_anfrage.Checked = True
            Case "Q-Med"
                rb_QMed.Checked = True
            Case Else
                rb_gdt.Checked = True
        End Select

        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Input-Datei")
        ' An empty INI value leaves the text box unchanged, so the designer's default text stays
        ' in place.
        If tmpString <> "" Then
            txt_input.Text = tmpString
        End If

        ' For the four boolean keys, an empty value gets a default: delete input file, with birth
        ' date and with patient number default to True, and first-name-first defaults to False. A
        ' non-empty value goes to Boolean.Parse, which accepts only True or False in any case and
        ' throws FormatException for other text such as 1.
        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Dateiloeschen")
        If tmpString = "" Then
            tmpBoolean = True
        Else
            tmpBoolean = Boolean.Parse(tmpString)
        End If
        cbx_loeschen.Checked = tmpBoolean


        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Output-Datei")
        If tmpString <> "" Then
            txt_output.Text = tmpString
        End If

        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "RequestProgramm")
        If tmpString <> "" Then
            txt_programm.Text = tmpString
        End If

        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "RequestOrderDatei")
        If tmpString <> "" Then
            txt_orderfile.Text = tmpString
        End If

        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "RequestAntwortDatei")
        If tmpString <> "" Then
            txt_answerfile.Text = tmpString
        End If


        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "VorNachname")
        If tmpString = "" Then
            tmpBoolean = False
        Else
            tmpBoolean = Boolean.Parse(tmpString)
        End If
        If tmpBoolean Then
            rb_vornach.Checked = True
        Else
            rb_nachvor.Checked = True
        End If

        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Geburtsdatum")
        If tmpString = "" Then
            tmpBoolean = True
        Else
            tmpBoolean = Boolean.Parse(tmpString)
        End If
        cbx_mitGeb.Checked = tmpBoolean


        tmpString = getSetting(getAppPath() + "Kalender.ini", "Patientendaten", "Patientennummer")
        If tmpString = "" Then
            tmpBoolean = True
        Else
            tmpBoolean = Boolean.Parse(tmpString)
        End If
        cbx_mitPat.Checked = tmpBoolean

        ' Runs after all values are loaded; it changes captions only, not checked states or field
        ' contents.
        setContext()
    End Sub

    ''' <summary>
    ''' Sets every caption through i18n, where %0 in the key is filled with the next argument, so
    ''' rb_tm reads "Data from" plus the source name. The GDT labels nest one i18n call inside
    ''' another to build the file caption. rb_QMed is not given a caption here.
    ''' </summary>
    Private Sub setContext()
        Me.Text = i18n("Patient Data")
        btn_abbrechen.Text = i18n("Cancel")
        btn_ok.Text = i18n("OK")
        rb_tm.Text = i18n("Data from %0.", "TurboMed")
        rb_gdt.Text = i18n("Data from %0.", i18n("GDT %0 file", ""))
        rb_anfrage.Text = i18n("Data on Request")
        gbox_gdt_input.Text = i18n("GDT %0 file", i18n("input"))
        gbox_gdt_output.Text = i18n("GDT %0 file", i18n("output"))
        cbx_loeschen.Text = i18n("delete input file?")
        gbox_anfrage.Text = i18n("Request")
        lbl_programm.Text = i18n("Program:")
        lbl_orderfile.Text = i18n("Requestfile")
        lbl_answerfile.Text = i18n("Answerfile")
        gbox_patient.Text = i18n("Patient")
        ' The two name-order captions use vbCrLf to split over two lines; only the last-name-first
        ' caption puts a comma after the last name.
        rb_nachvor.Text = i18n("Lastname") + "," & vbCrLf & i18n("Firstname")
        rb_vornach.Text = i18n("Firstname") & vbCrLf & i18n("Lastname")
        cbx_mitGeb.Text = i18n("With Birthdate")
        cbx_mitPat.Text = i18n("With Pat.Nr.")
    End Sub
#End Region

End Class
