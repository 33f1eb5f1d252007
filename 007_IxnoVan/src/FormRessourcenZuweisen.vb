Imports IxnoVan.ModuleLokalisierung

Public Class FormRessourcenZuweisen

    ''' <summary>
    ''' Load needs UserID set through User_ID before the form is shown, because it reads that ID to
    ''' mark the user's current resources. Save starts disabled and turns on only when the selection
    ''' in the list changes; the close handler then treats an enabled save button as unsaved
    ''' changes.
    ''' </summary>
    Private Sub FormRessourcenZuweisen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call SetContext()
        Me.btn_speichern.Enabled = False
        'Ressourcen Liste abrufen
        Dim Ressourcen As ClassRessourceCollection = ModuleDatenbank.DBGetAlleRessourcen
        Dim User_RessourcenListe As New ClassRessourceCollection

        ' The empty collection created above is replaced by the collection this call returns,
        ' which holds the resources the user already has.
        User_RessourcenListe = ModuleDatenbank.DBUser_GetRessourcenByID(Me.UserID)
        'Checklistbox füllen...
        Me.clbRessourcen.Items.Clear()
        Dim CheckValue As Boolean
        ' Each resource is shown as "Name [ID]". The ID in brackets is what getIDfromText reads
        ' back on save, so this text format and that parser must stay in step.
        For Each Ressource As ClassRessource In Ressourcen
            'Checken ob der User diesen Ressource zugewiesen ist...
            CheckValue = False
            Dim Index As Integer
            For Index = 0 To User_RessourcenListe.Count - 1
                If Ressource.getID = User_RessourcenListe.Item(Index).getID Then
                    CheckValue = True
                    ' Setting Index to Count ends the search at the first match: Next raises it
                    ' past Count - 1, so the For test fails.
                    Index = User_RessourcenListe.Count  'damit die Schleife verlassen wird
                End If
            Next

            Me.clbRessourcen.Items.Add(Ressource.getName & " [" & Ressource.getID & "]", CheckValue)
        Next
    End Sub

    Private Sub SetContext()
        Me.Text = i18n("Allocate Ressource")
        Me.GroupBox1.Text = i18n("Allocate Ressource")

        btn_speichern.Text = i18n("Save")
        btn_schliessen.Text = i18n("Close")
    End Sub
#Region "Variablen"
    Private UserID As Integer

#End Region

#Region "Properties"
    Public Property User_ID() As Integer
        Get
            Return Me.UserID
        End Get
        Set(ByVal Value As Integer)
            Me.UserID = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Save is enabled whenever the selected item changes, which also happens when an item is
    ''' clicked to check it.
    ''' </summary>
    Private Sub clbRessourcen_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clbRessourcen.SelectedValueChanged
        btn_speichern.Enabled = True
    End Sub

    ''' <summary>
    ''' Only checked items go into the collection. Each one is reloaded from the database by the ID
    ''' taken from its text, and the whole set is passed to the update together with the user's ID.
    ''' </summary>
    Private Sub btn_speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_speichern.Click
        'Der User bekommt alle Checked Ressourcen zugewiesen, bzw. aktualisiert
        Dim UserRessource As New ClassRessourceCollection

        For i As Integer = 0 To Me.clbRessourcen.Items.Count - 1
            'Checken ob die Ressource angehakt ist. Wenn ja wird das Ressource Objekt initialisiert. 
            If Me.clbRessourcen.GetItemChecked(i) Then
                UserRessource.Add(ModuleDatenbank.DBGetRessourceZuID(getIDfromText(Me.clbRessourcen.Items(i))))
            End If
        Next

        ModuleDatenbank.DBUser_SetRessourcen_Update(User_ID, UserRessource)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Takes the text between the last "[" and the last "]". For "Drucker [12]" the brackets sit at
    ''' 8 and 11, so Substring(9, 2) gives "12", which is converted to Integer on return.
    ''' </summary>
    Private Function getIDfromText(ByVal Text As String) As Integer
        Return Text.Substring(Text.LastIndexOf("[") + 1, Text.LastIndexOf("]") - Text.LastIndexOf("[") - 1)
    End Function

    Private Sub btn_schliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_schliessen.Click
        ' An enabled save button means the list selection changed since load, so a message is
        ' shown before the form closes.
        If Me.btn_speichern.Enabled Then
            MessageBox.Show(ModuleLokalisierung.i18n("Changes are not taken over"))
        End If
        Me.Close()
    End Sub
End Class
