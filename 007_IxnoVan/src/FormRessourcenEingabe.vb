' Shows a dialog for creating a new resource or editing an existing one in the shared collection
' lokaleListAll. The caller sets istNeuDialog, lokaleListAll and auswahl before showing the form.
' On load, the form translates its texts and fills the primary checklist with the names of all
' primary resources. It then records the full and reduced form heights and prepares the fields for
' a new or an existing resource. Saving runs EingabePruefenUndAuslesen, which validates the input,
' writes it into a new or the selected ClassRessource and stores it through DBInsertRessource or
' DBUpdateRessource. The dialog closes with OK only after that succeeds.
Imports vb = Microsoft.VisualBasic
Public Class FormRessourcenEingabe
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' These German texts are only defaults; setContext overwrites all title and message fields
    ''' with translated versions on load, so they are not constants.
    ''' </summary>
    Private TITEL_KEIN_NAME As String = "Ressource: Name"
    Private TITEL_KEIN_INTERVALL As String = "Ressource: Intervall"
    Private TITEL_KEINE_ZAHL As String = "Ressource: Anzahl Primäre Resourcen"
    Private MSG_KEIN_NAME As String = "Sie haben keinen Namen eingegeben."
    Private MSG_KEIN_INTERVALL As String = "Sie haben kein gültiges Intervall eingegeben"
    Private MSG_KEINE_ZAHL As String = "Sie haben keine gültige Anzahl eingegeben"
    Private MSG_ZAHL_ZU_GROSS As String = "Die Anzahl der primären Ressourcen muss kleiner oder gleich der Anzahl der ausgewählten Ressourcen sein"
    Private MSG_NICHT_EINDEUTIG As String = "Der eingegebene Name ist schon vorhanden, bitte geben Sie einen eindeutigen Namen ein!"
    ''' <summary>
    ''' The caller fills these before showing the dialog; auswahl is used by the edit path and by
    ''' the background button.
    ''' </summary>
    Public istNeuDialog As Boolean = True
    Public lokaleListAll As ClassRessourceCollection
    Public auswahl As Integer ' nummer der selektierten Ressource im lokalen lst all
    ''' <summary>
    ''' Taken from the first entry of DBGetAlleKategorienKomplett and set only for new resources;
    ''' its first five characters are parsed as the category ID and the rest is used as the category
    ''' name.
    ''' </summary>
    Private defaultKat As String
    ''' <summary>
    ''' These heights are measured in Load and used by setCheckPrimary to show or hide the primary
    ''' panel by resizing the form.
    ''' </summary>
    Private hoeheGross, hoeheKlein As Integer

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form Designer erforderlich.
        InitializeComponent()

        'Fügen Sie alle Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

#End Region
    Private Sub btn_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click
        ' Setting DialogResult tells the caller of ShowDialog that nothing was saved.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btn_farbe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_farbe.Click
        ' The colour picker is preloaded with the current colour, so cancelling it leaves the
        ' label unchanged.
        ColorDialog1.Color = lbl_farbe.BackColor
        If ColorDialog1.ShowDialog(Me) = DialogResult.OK Then
            lbl_farbe.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub btn_hintergrund_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_hintergrund.Click
        Dim dlgHG As New HintergrundOptik
        Dim tempR As ClassRessource = lokaleListAll.Item(auswahl)
        ' An ID greater than zero is taken to mean the resource already exists in the database;
        ' for new dialogs the button is disabled anyway.
        If tempR.getID > 0 Then
            dlgHG.Show()
        Else
            MessageBox.Show("Bitte speichern Sie die neue Ressource bevor Sie den Hintergrund bearbeiten")
        End If
    End Sub

    Private Sub btn_speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_speichern.Click
        If EingabePruefenUndAuslesen() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: name, interval, name uniqueness, then the secondary count. The first
    ''' failure shows a warning and returns False before the resource object is changed, so an
    ''' edited resource stays untouched on invalid input.
    ''' </summary>
    Private Function EingabePruefenUndAuslesen() As Boolean
        Dim j As Integer
        Dim index As Integer
        Dim tempName, tempPrimName, tempIntervall As String
        Dim tempR As ClassRessource
        tempName = txt_name.Text.Trim()
        If tempName = "" Then
            MessageBox.Show(MSG_KEIN_NAME, TITEL_KEIN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        tempIntervall = txt_intervall.Text.Trim
        If tempIntervall = "" Then
            MessageBox.Show(MSG_KEIN_INTERVALL, TITEL_KEIN_INTERVALL, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' IsNumeric also accepts fractional text, which CInt rounds further down.
        If Not IsNumeric(tempIntervall) Then
            MessageBox.Show(MSG_KEIN_INTERVALL, TITEL_KEIN_INTERVALL, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' aufmachen einer neuen Ressource
        If istNeuDialog Then
            If istNameVorhanden(tempName) Then
                MessageBox.Show(MSG_NICHT_EINDEUTIG, TITEL_KEIN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            tempR = New ClassRessource
        Else
            tempR = lokaleListAll.Item(auswahl)
            ' When editing, an unchanged name would match the resource itself, so uniqueness is
            ' checked only if the name was changed.
            If Not tempName = tempR.getName Then
                If istNameVorhanden(tempName) Then
                    MessageBox.Show(MSG_NICHT_EINDEUTIG, TITEL_KEIN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
        End If
        If rb_secondary.Checked Then
            If txt_anzahlPrimary.Text.Trim = "" Or Not IsNumeric(txt_anzahlPrimary.Text) Then
                MessageBox.Show(MSG_KEINE_ZAHL, TITEL_KEINE_ZAHL, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            index = CInt(txt_anzahlPrimary.Text)
            If index < 1 Then
                MessageBox.Show(MSG_KEINE_ZAHL, TITEL_KEINE_ZAHL, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' For example, with 3 checked primaries, a count of 4 is rejected, while 2 is accepted
            ' and means 2 of the 3 are needed.
            If index > clst_primary.CheckedItems.Count Then
                MessageBox.Show(MSG_ZAHL_ZU_GROSS, TITEL_KEINE_ZAHL, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' clearen primary list
            tempR.getPrimaryRessourcen().Clear()
            tempR.setLevel(2)
            tempR.setAnzahlPrimary(index)
            For j = 0 To clst_primary.CheckedItems.Count - 1
                tempPrimName = clst_primary.CheckedItems(j)
                ' Checked names are mapped back to objects by name, which works because
                ' istNameVorhanden keeps names unique in the list.
                tempR.getPrimaryRessourcen.Add(getRessourceZuName(tempPrimName))
            Next
        Else
            tempR.getPrimaryRessourcen().Clear()
            tempR.setLevel(1)
        End If

        With tempR
            .setName(tempName)
            .setFarbe(lbl_farbe.BackColor.ToArgb)
            .setIntervall(CInt(tempIntervall))
            If istNeuDialog Then
                ' The category is assigned only to new resources; edited ones keep theirs.
                .setKat_ID(CInt(defaultKat.Substring(0, 5)))
                .setKategorie(defaultKat.Substring(5))
            End If
        End With

        ' A new resource is added to the local list before the database insert; an edited one is
        ' already in the list and was changed in place.
        If istNeuDialog Then
            lokaleListAll.Add(tempR)
            DBInsertRessource(tempR)
        Else
            DBUpdateRessource(tempR)
        End If
        Return True
    End Function


    Private Sub FormRessourcenEingabe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setContext()
        fuellenPrimary()
        ' The heights are taken before the radio buttons are set below, because checking them can
        ' resize the form through setCheckPrimary.
        hoeheGross = Me.Height
        ' The reduced height is the full height minus the primary panel, so hiding the panel
        ' removes exactly its space.
        hoeheKlein = hoeheGross - pnl_primary.Height
        If istNeuDialog Then
            setEinstellungenNeueRes()
        Else
            setEinstellungenVorhandeneRes()
        End If
    End Sub

    Private Sub fuellenPrimary()
        Dim i As Integer
        Dim tempR As ClassRessource
        For i = 0 To lokaleListAll.Count - 1
            tempR = lokaleListAll.Item(i)
            ' Only primary resources are offered as choices, so a secondary resource cannot depend
            ' on another secondary.
            If tempR.isPrimary Then
                clst_primary.Items.Add(tempR.getName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Linear scan with exact string comparison over the whole list, including the resource being
    ''' edited.
    ''' </summary>
    Private Function istNameVorhanden(ByVal neuerName As String) As Boolean
        Dim i As Integer
        For i = 0 To lokaleListAll.Count - 1
            If lokaleListAll.Item(i).getName = neuerName Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub rb_primary_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_primary.CheckedChanged
        Dim rb As RadioButton
        rb = CType(sender, RadioButton)
        If rb.Checked Then
            setCheckPrimary(False)
        End If
    End Sub

    Private Sub rb_secondary_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_secondary.CheckedChanged
        Dim rb As RadioButton
        rb = CType(sender, RadioButton)
        If rb.Checked Then
            setCheckPrimary(True)
        End If
    End Sub

    ''' <summary>
    ''' Hiding the panel and shrinking the form go together, so the form never shows empty space for
    ''' the hidden panel.
    ''' </summary>
    Private Sub setCheckPrimary(ByVal sichtbar As Boolean)
        pnl_primary.Visible = sichtbar
        If sichtbar Then
            Me.Height = hoeheGross
        Else
            Me.Height = hoeheKlein
        End If
    End Sub

    Private Sub setEinstellungenNeueRes()
        ' Checking this can fire rb_primary_CheckedChanged, which hides the primary panel and
        ' shrinks the form.
        rb_primary.Checked = True
        txt_name.Text = ""
        ' The integer default is converted implicitly to the text 15.
        txt_intervall.Text = 15
        btn_hintergrund.Enabled = False
        lbl_farbe.BackColor = Color.White
        rb_primary.Enabled = True
        rb_secondary.Enabled = True
        ' default kat 
        defaultKat = DBGetAlleKategorienKomplett()(0)
    End Sub

    Private Sub setEinstellungenVorhandeneRes()
        Dim tempR, tempPrim As ClassRessource
        Dim i, j As Integer

        tempR = lokaleListAll.Item(auswahl)
        If tempR.isPrimary Then
            rb_primary.Checked = True
        Else
            rb_secondary.Checked = True
            txt_anzahlPrimary.Text = tempR.getAnzahlPrimary
            ' alle Elemente der Listbox abhacken
            For i = 0 To clst_primary.Items.Count - 1
                clst_primary.SetItemChecked(i, False)
                ' passenden Elemente wieder abhaken
                For j = 0 To tempR.getPrimaryRessourcen.Count - 1
                    tempPrim = tempR.getPrimaryRessourcen.Item(j)

                    If clst_primary.Items.Item(i) = tempPrim.getName Then
                        clst_primary.SetItemChecked(i, True)
                    End If
                Next
            Next
        End If
        txt_name.Text = tempR.getName

        txt_intervall.Text = tempR.getIntervall
        lbl_farbe.BackColor = Color.FromArgb(tempR.getFarbe)

        ' The primary or secondary type of an existing resource cannot be changed in this dialog.
        rb_primary.Enabled = False
        rb_secondary.Enabled = False
    End Sub

    Private Sub setContext()
        Me.Text = i18n("Input Ressource")
        Label1.Text = i18n("Name")
        btn_speichern.Text = i18n("Save")
        btn_abbrechen.Text = i18n("Cancel")
        btn_hintergrund.Text = i18n("Background")
        btn_farbe.Text = i18n("Color")
        lbl_farbe.Text = i18n("Color")
        lbl_intervall.Text = i18n("Timeinterval in min.")
        lbl_anzahlPrimary.Text = i18n("Number of primary ressources")
        lbl_primary.Text = i18n("Primary Res.")
        rb_primary.Text = i18n("Primary")
        rb_secondary.Text = i18n("Secondary")

        ' i18n substitutes the translated parts into the placeholders %0 and %1, giving titles in
        ' the form "Resource: Name".
        TITEL_KEIN_NAME = i18n("%0: %1", i18n("Ressource"), i18n("Name"))
        TITEL_KEIN_INTERVALL = i18n("%0: %1", i18n("Ressource"), i18n("Timeinterval"))
        TITEL_KEINE_ZAHL = i18n("%0: %1", i18n("Ressource"), i18n("Number of primary ressources"))

        MSG_KEIN_NAME = i18n("missing name!")
        MSG_KEIN_INTERVALL = i18n("invalid timeinterval!")
        MSG_KEINE_ZAHL = i18n("invalid number!")
        MSG_ZAHL_ZU_GROSS = i18n("The number of primary ressources must be less/equal the number of selected ressources!")
        MSG_NICHT_EINDEUTIG = i18n("name must be unique!")
    End Sub

End Class
