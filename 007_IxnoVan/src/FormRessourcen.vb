' Shows a collection of resources one at a time, with name, color and a primary or secondary flag,
' and lets the user page through, create, change or delete them. Loading fills listAll and
' localizes all texts. Then aufStart jumps to the first entry. Each move changes position and
' redraws through PosAnzeigen and DatenAufbereiten. Create and change open FormRessourcenEingabe
' on the same list. Delete removes the entry from the list and passes it to DBDeleteRessource. Any
' confirmed change sets wurdeGeaendert, which makes closing return OK instead of Cancel.
#Region "Imports"

Imports MySql.Data.MySqlClient

Imports System.Drawing
Imports System.Windows.Forms

#End Region

Public Class FormRessourcen
    Inherits System.Windows.Forms.Form

#Region "Members"

    ''' <summary>
    ''' Default texts only; setContext overwrites all three with localized versions on load, and the
    ''' delete prompt reads them from here.
    ''' </summary>
    Private TITEL_LOESCHEN As String = "Ressource: Löschen"
    Private MSG_LOESCHEN_FRAGE As String = "Wollen Sie diese Ressource wirklich löschen?"
    Private MSG_LOESCHEN_HINWEIS As String = "Mit der Ressource werden ALLE Termine dieser Ressource gelöscht!"

    ''' <summary>
    ''' The same collection object is handed to the input dialog, so this form redraws from it after
    ''' that dialog returns.
    ''' </summary>
    Public listAll As ClassRessourceCollection
    ''' <summary>
    ''' Zero-based index into listAll of the displayed resource.
    ''' </summary>
    Public position As Integer = 0
    ''' <summary>
    ''' Stays True for the rest of the dialog once any create, change or delete has been confirmed.
    ''' </summary>
    Private wurdeGeaendert As Boolean = False

#End Region

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

#Region "Prozeduren"

    Private Sub aufraeumen()
        listAll = Nothing
    End Sub

    Private Sub aufStart()
        ' Resets to the first entry after any change, since the old index may no longer point to
        ' the same item or any item.
        position = 0
        PosAnzeigen()
        DatenAufbereiten()
    End Sub

#End Region

#Region "Events"

    Private Sub btn_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click
        'irgendwas wurde geändert -> unten and controller zurückgeben
        If Me.wurdeGeaendert Then
            ' OK tells the caller that the resource data changed while this dialog was open.
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Cancel
        End If

        Me.aufraeumen()
        Me.Close()
    End Sub

    Private Sub btn_aendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_aendern.Click
        Dim ress As New FormRessourcenEingabe
        ress.istNeuDialog = False
        ress.lokaleListAll = listAll
        ' The current index selects the entry to edit; btn_neu passes -1 together with
        ' istNeuDialog = True instead.
        ress.auswahl = position
        If ress.ShowDialog(Me) = DialogResult.OK Then
            Me.wurdeGeaendert = True
            Me.aufStart()
        End If
    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click
        If position > 0 Then
            position -= 1
            PosAnzeigen()
            DatenAufbereiten()
        End If
    End Sub

    Private Sub btn_first_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_first.Click
        position = 0
        PosAnzeigen()
        DatenAufbereiten()
    End Sub

    Private Sub btn_for_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_for.Click
        ' Upper bound check: with 5 entries, position stops at 4.
        If position < (listAll.Count - 1) Then
            position += 1
            PosAnzeigen()
            DatenAufbereiten()
        End If
    End Sub

    Private Sub btn_last_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_last.Click
        position = listAll.Count - 1
        PosAnzeigen()
        DatenAufbereiten()
    End Sub

    Private Sub btn_loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_loeschen.Click
        If MessageBox.Show(MSG_LOESCHEN_FRAGE & vbNewLine & MSG_LOESCHEN_HINWEIS, _
                TITEL_LOESCHEN, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then Exit Sub

        'Löschen
        Dim r As ClassRessource
        ' The item is taken before RemoveAt, because after removal the same index points to the
        ' following entry.
        r = listAll.Item(position)
        listAll.RemoveAt(position)

        DBDeleteRessource(r, Nothing)
        Me.wurdeGeaendert = True

        Me.aufStart()
    End Sub

    Private Sub btn_neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_neu.Click
        Dim ress As New FormRessourcenEingabe
        ress.istNeuDialog = True
        ress.lokaleListAll = listAll
        ress.auswahl = -1
        If ress.ShowDialog(Me) = DialogResult.OK Then
            Me.wurdeGeaendert = True
            Me.aufStart()
        End If
    End Sub

    Private Sub FormRessourcen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list must be loaded before aufStart, whose helpers read listAll.Count and
        ' listAll.Item.
        listAll = getAlleRessourcen()
        setContext()
        aufStart()
    End Sub

    Private Sub DatenAufbereiten()
        Dim [single] As Boolean
        If listAll.Count = 1 Then
            [single] = True
        Else
            [single] = False
        End If

        ' With an empty list, only the delete button is disabled and the fields keep their
        ' previous contents.
        If listAll.Count = 0 Then
            btn_loeschen.Enabled = False
            Exit Sub
        End If

        Dim r As ClassRessource
        r = listAll.Item(position)
        txt_name.Text = r.getName
        ' getFarbe is converted to Integer and read as a packed ARGB color.
        lbl_farbe.BackColor = Color.FromArgb(CInt(r.getFarbe))
        If r.isPrimary Then
            rb_primary.Checked = True
        Else
            rb_secondary.Checked = True
        End If

        ' Delete is disabled while only one resource is left, so this dialog never empties the
        ' list itself.
        btn_loeschen.Enabled = Not [single]
    End Sub

    Private Sub PosAnzeigen()
        ' An empty list shows "0 of 0". Otherwise the count is one-based, so position 2 of 5
        ' entries reads "3 of 5".
        If listAll.Count = 0 Then
            lbl_pos.Text = position & i18n(" of ") & listAll.Count
        Else
            lbl_pos.Text = position + 1 & i18n(" of ") & listAll.Count
        End If
    End Sub

#End Region

    Private Sub setContext()
        Me.Text = i18n("Ressources")
        Label1.Text = i18n("Name")
        lbl_farbe.Text = i18n("Color")

        btn_abbrechen.Text = i18n("Close")
        btn_aendern.Text = i18n("Change")
        btn_loeschen.Text = i18n("Delete")
        btn_neu.Text = i18n("New")
        rb_primary.Text = i18n("Primary")
        rb_secondary.Text = i18n("Secondary")

        ' The title comes from a format with two placeholders, filled with the localized words for
        ' resource and delete.
        TITEL_LOESCHEN = i18n("%0: %1", New String() {i18n("Ressource"), i18n("Delete")})
        MSG_LOESCHEN_FRAGE = i18n("Are you sure to delete this ressource?")
        MSG_LOESCHEN_HINWEIS = i18n("ALL dates of this Ressource will be deleted!")

    End Sub

End Class
