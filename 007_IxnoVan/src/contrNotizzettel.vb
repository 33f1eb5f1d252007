''' <summary>
''' Set the properties, FocusText and MyUser before the control loads, because Load reads them.
''' </summary>
Public Class contrNotizzettel

    ' Eigenschaften
    Private MyID As Integer = -1
    Private MyText As String = ""
    Private MyErsteller As String = ""
    ''' <summary>
    ''' Defaults to midnight seven days ahead, so a note created on the 3rd is valid until the 10th.
    ''' </summary>
    Private MyGueltig As Date = Date.Now.AddDays(7).Date
    Public FocusText As Boolean = False
    Public MyUser As ClassUser

    Private Sub contrNotizzettel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Nur berechtigten Nutzern erlauben, Button zu drücken
        btn_Delete.Visible = MyUser.IstBerechtigt("Notizzettel löschen")
        btn_Save.Visible = MyUser.IstBerechtigt("Notizzettel bearbeiten")

        ' Eigenschaften übertragen
        txt_Notiztext.Text = MyText
        txt_Ersteller.Text = MyErsteller
        dtp_Gueltig.Value = MyGueltig
        If FocusText Then
            ' Focus aktiv - Textfeld markieren wegen Eingabe
            txt_Notiztext.Focus()
        Else
            ' kein Focus - sonst wird das Textfeld gerendert und Eingaben eventuell gespeichert.
            Label1.Focus()
        End If
        ' Bearbeiten verweigern, wenn Wichtigkeit schon abgelaufen
        If MyGueltig < Date.Now.Date Then

            ' Expired only once the valid-until date is before today's date.
            txt_Notiztext.Enabled = False
            txt_Ersteller.Enabled = False
            ' The date stays editable so an expired note can be extended.
            dtp_Gueltig.Enabled = True
            Label1.Enabled = False
        Else
            ' Bearbeiten gestatten - Stadard
            txt_Notiztext.Enabled = True
            txt_Ersteller.Enabled = True
            dtp_Gueltig.Enabled = True
            Label1.Enabled = True
        End If


    End Sub

    Private Sub txt_Notiztext_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Notiztext.Leave
        ' Text wird in btn_save_Click gespeichert
    End Sub

    ''' <summary>
    ''' Fields are copied first because DBPinboard_SetNotepad receives the control itself; after a
    ''' failed save they still hold the unsaved values.
    ''' </summary>
    Private Sub SaveAll()

        ' Eigenschaften ändern
        MyText = txt_Notiztext.Text
        MyErsteller = txt_Ersteller.Text
        MyGueltig = dtp_Gueltig.Value

        ' Daten speichern
        Dim z As Integer = DBPinboard_SetNotepad(Me)
        ' Only a successful save replaces the ID; -1 signals failure.
        If z <> CInt(-1) Then
            ' nur wenn klappt, bearbeite Quelle, sonst könnte Wichtigkeit gelöscht werden!
            MyID = z
        Else
            MessageBox.Show("Fehler beim speichern des Notizzettels!")
        End If

        ' Formatiere Steuerelement ggf. um
        contrNotizzettel_Load(Me, New System.EventArgs())


    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        SaveAll()
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        If DBPinboard_DeleteNotepad(Me) Then
            ' Removed only after the database delete succeeds, and Parent must be set.
            Me.Parent.Controls.Remove(Me)
            Me.Dispose()
            ' von Elternform entfernen, damit es nicht mehr angezeigt wird
        End If
    End Sub

#Region "Eigenschaften"

    ''' <summary>
    ''' -1 means the note is not yet stored.
    ''' </summary>
    Public Property ID() As Integer
        Set(ByVal ID As Integer)
            MyID = ID
        End Set
        Get
            Return MyID
        End Get
    End Property

    Public Property NotePadText() As String
        Set(ByVal Text As String)
            MyText = Text
        End Set
        Get
            Return MyText
        End Get
    End Property

    Public Property Ersteller() As String
        Set(ByVal Nutzername As String)
            MyErsteller = Nutzername
        End Set
        Get
            Return MyErsteller
        End Get
    End Property

    Public Property Gueltig() As Date
        Set(ByVal Datum As Date)
            MyGueltig = Datum
        End Set
        Get
            Return MyGueltig
        End Get
    End Property


#End Region

End Class
