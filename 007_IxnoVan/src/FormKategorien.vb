' A dialog that lets the user browse, rename, add and delete categories in memory, and writes the
' changes to the database only when OK is pressed. Load fills listAll with strings made of a
' five-character prefix followed by the name. Each edit also records the entry in listNew,
' listChange or listDelete. OK replays these lists in the order insert, update, delete, while
' Cancel discards them. The field position indexes listAll, and after every move PosAnzeigen and
' DatenAufbereiten refresh the counter label and the name box.
Option Explicit On

Public Class FormKategorien

    Private Const TITEL_KEIN_NAME As String = "Gruppe: Name"
    Private Const TITEL_LOESCHEN As String = "Gruppe: Löschen"

    Private Const MSG_KEIN_NAME As String = "Sie haben keinen Namen eingegeben"
    Private Const MSG_NICHT_EINDEUTIG As String = "Der eingegebene Name ist schon vorhanden, bitte geben Sie einen eindeutigen Namen ein!"
    Private Const MSG_LOESCHEN_FRAGE As String = "Wollen Sie diese Gruppe wirklich löschen?"
    Private Const MSG_LOESCHEN_HINWEIS As String = "Die Gruppe wird nur gelöscht, wenn sie keine Ressourcen mehr enthält!"

    ' listAll enthält die Kategorien
    ' Der Kategorientext ist wie folgt aufgebaut: "xxxxxName"
    Public listAll As New ArrayList
    ''' <summary>
    ''' listChange holds renamed entries that already existed. listNew holds entries added in this
    ''' session, even if they are renamed later. listDelete holds removed entries that already
    ''' existed.
    ''' </summary>
    Public listChange As New ArrayList
    Public listDelete As New ArrayList
    Public listNew As New ArrayList

    ''' <summary>
    ''' Zero-based index into listAll. It is shared by the navigation buttons and by the edit
    ''' handlers.
    ''' </summary>
    Public position As Integer = 0

    ''' <summary>
    ''' The lists become Nothing, so this is only called right before Close.
    ''' </summary>
    Private Sub aufraeumen()
        listChange = Nothing
        listDelete = Nothing
        listNew = Nothing
    End Sub

    ''' <summary>
    ''' Jumps back to the first entry after the list changes, because a delete can leave position
    ''' past the end.
    ''' </summary>
    Private Sub aufStart()

        position = 0

        PosAnzeigen()
        DatenAufbereiten()

    End Sub

    Private Sub btn_abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_abbrechen.Click

        Me.DialogResult = DialogResult.Cancel
        aufraeumen()
        Me.Close()

    End Sub

    Private Sub btn_aendern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_aendern.Click

        ' Kategorie unter listAll und listChange ändern

        Dim neueKategorie As String
        Dim neuerName As String = txt_name.Text.Trim

        ' Kontrolle, ob überhaupt ein Name eingetragen wurde
        If neuerName = "" Then
            MessageBox.Show(MSG_KEIN_NAME, TITEL_KEIN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Nichts geändert
            Exit Sub
        End If

        ' Without this check, indexing an empty listAll would throw.
        If listAll.Count = 0 Then Exit Sub

        ' Kontrolle, ob es überhaupt zu einer Änderung kam
        If neuerName = listAll(position).substring(5) Then
            ' Nichts geändert
            Exit Sub
        End If

        ' Kontrolle, ob diese Bezeichnung schon existiert
        If istNameVorhanden(neuerName) = True Then
            MessageBox.Show(MSG_NICHT_EINDEUTIG, TITEL_KEIN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Nichts geändert
            Exit Sub
        End If

        ' The prefix is kept and only the name part is replaced. For example, "00042Alt" renamed
        ' to "Neu" becomes "00042Neu".
        neueKategorie = listAll(position).Substring(0, 5) & neuerName

        ' The index is taken before listAll is overwritten, since the old string is needed to find
        ' the entry. A session-new entry is replaced in place so it is inserted once with its
        ' final name.
        Dim idxNeu As Integer = listNew.IndexOf(listAll(position))

        listAll(position) = neueKategorie

        If idxNeu >= 0 Then
            listNew(idxNeu) = neueKategorie
        Else
            ' Renaming the same existing entry twice adds two strings here, and OK sends both
            ' updates in order.
            listChange.Add(neueKategorie)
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

        If position < listAll.Count - 1 Then
            position += 1
            PosAnzeigen()
            DatenAufbereiten()
        End If

    End Sub

    Private Sub btn_last_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_last.Click

        ' With an empty list this yields -1, which DatenAufbereiten handles before any indexing.
        position = listAll.Count - 1
        PosAnzeigen()
        DatenAufbereiten()

    End Sub

    Private Sub btn_loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_loeschen.Click

        Dim kategorie As String

        If listAll.Count = 0 Then Exit Sub

        If MessageBox.Show(MSG_LOESCHEN_FRAGE & vbCrLf & MSG_LOESCHEN_HINWEIS, TITEL_LOESCHEN, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then
            ' Lasse die Kategorie in Ruhe
            Exit Sub
        End If

        kategorie = CType(listAll(position), String)

        listAll.RemoveAt(position)
        ' The match is by string value. An entry created in this session is simply dropped and
        ' never reaches the database, while an existing one is queued for deletion.
        If listNew.Contains(kategorie) Then
            listNew.Remove(kategorie)
        Else
            listDelete.Add(kategorie)
        End If

        aufStart()

    End Sub

    Private Sub btn_neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_neu.Click

        Dim neueKategorie As String

        Dim neuerName As String = txt_name.Text.Trim

        ' Kontrolle, ob überhaupt ein Name eingetragen wurde
        If neuerName = "" Then
            MessageBox.Show(MSG_KEIN_NAME, TITEL_KEIN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Nichts geändert
            Exit Sub
        End If

        ' Kontrolle, ob diese Bezeichnung schon existiert
        If istNameVorhanden(neuerName) = True Then
            MessageBox.Show(MSG_NICHT_EINDEUTIG, TITEL_KEIN_NAME, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Nichts geändert
            Exit Sub
        End If

        ' Neue Kategorie anlegen
        neueKategorie = "12345" & neuerName

        listAll.Add(neueKategorie)
        listNew.Add(neueKategorie)

        aufStart()

    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        Dim i As Integer

        ' Neue Kategorien in die Datenbank übertragen
        For i = 0 To listNew.Count - 1
            DBInsertKategorie(CType(listNew(i), String))
        Next

        ' Geänderte Kategorien in die Datenbank übertragen
        For i = 0 To listChange.Count - 1
            DBUpdateKategorie(CType(listChange(i), String))
        Next

        ' Gelöschte Kategorien in die Datenbank übertragen
        For i = 0 To listDelete.Count - 1
            DBDeleteKategorie(CType(listDelete(i), String))
        Next

        ' The result is set before Close so the caller sees OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        aufraeumen()
        Me.Close()

    End Sub

    Private Sub DatenAufbereiten()

        If listAll.Count = 0 Then
            txt_name.Text = ""
            Exit Sub
        End If

        ' Name anzeigen
        txt_name.Text = CType(listAll(position), String).Substring(5).Trim

    End Sub

    Private Sub FormKategorien_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer
        Dim Kategorien() As String = DBGetAlleKategorienKomplett()

        ' Each loaded string is copied into listAll in array order, so position 0 is the first
        ' array element.
        For i = LBound(Kategorien) To UBound(Kategorien)
            listAll.Add(Kategorien(i))
        Next

        aufStart()

    End Sub

    Private Function istNameVorhanden(ByVal neuerName As String) As Boolean

        Dim kategorie As String
        Dim i As Integer

        ' Kontrolle, ob diese Bezeichnung schon existiert
        For i = 0 To listAll.Count - 1
            kategorie = CType(listAll(i), String)
            ' The trimmed stored name is compared with the already trimmed input, so stray spaces
            ' cannot hide a duplicate.
            If kategorie.Substring(5).Trim = neuerName Then
                ' gefunden
                Return True
            End If
        Next

        ' nicht gefunden
        Return False

    End Function

    Private Sub PosAnzeigen()

        ' Shows a one-based counter. For example, position 2 with five entries gives "3 von 5",
        ' and an empty list gives "1 von 0".
        lbl_pos.Text = CStr(position + 1) & " von " & CStr(listAll.Count)

    End Sub

End Class
