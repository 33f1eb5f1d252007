''' <summary>
''' Builds a list of combined appointments, each offset from a start time and linked to chosen
''' resources. On load, the list view shows the resources the current user may use. Each click turns
''' the checked entries and offset fields into a new row in the flow panel and saves the settings.
''' </summary>
Public Class FormKombiTerminSettings

  Private Sub FormKombiTerminSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    UpdateRessourcenListView()
  End Sub

  ''' <summary>
  ''' Only resources passing MyUser.IstBerechtigtRess are listed, each tagged with its ID and
  ''' coloured from its stored ARGB value.
  ''' </summary>
  Private Sub UpdateRessourcenListView()
    ListView_Ressourcen.Items.Clear()
    Dim RessList As ClassRessourceCollection = DBGetAlleRessourcen()
    Dim Ress As ClassRessource
    Dim item As ListViewItem
    For Each Ress In RessList
      If MyUser.IstBerechtigtRess(Ress.getID) Then
        item = New ListViewItem
        With item
          .Font = New Font("Tahoma", 14, FontStyle.Regular, GraphicsUnit.Pixel)
          .BackColor = Color.FromArgb(Int(Ress.getFarbe))
          .Tag = Ress.getID
          .Text = Ress.getName
        End With
        ListView_Ressourcen.Items.Add(item)
      End If
    Next
    ' The full unfiltered collection is kept, including resources hidden above.
    MyRessourceCollection = RessList
  End Sub
  
  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    ' Adds one combined appointment to the calculated list: it starts num_Stunden hours and
    ' num_Minuten minutes after dt_Start, carries the Bezeichnung and offers the checked resources.
    ' The offset, length and Zusatztext go to Kombi.ini, which FormTermin's combined-appointment
    ' group reads (GetKombiSettings).
    Dim item As New uc_KombiTerminItem
    ' For example, 1 hour and 30 minutes gives 90, so the row starts 90 minutes after dt_Start.
    item.AfterMinute = CInt(num_Stunden.Value * 60 + num_Minuten.Value)
    item.dtPick_StartDatum.Value = dt_Start.Value.AddMinutes(item.AfterMinute)
    item.txt_KombiTerminText.Text = TextBox2.Text
    For Each checkedItem As ListViewItem In ListView_Ressourcen.CheckedItems
      item.combo_KombiTerminRess.Items.Add(checkedItem.Text)
    Next
    ' With nothing checked, the combo stays empty and unselected.
    If item.combo_KombiTerminRess.Items.Count > 0 Then item.combo_KombiTerminRess.SelectedIndex = 0
    flow_KombiTermine.Controls.Add(item)

    Dim KombiIni As String = System.Windows.Forms.Application.StartupPath & "\Kombi.ini"
    ModINI.IniWriteString("Main", "Std", num_Stunden.Value.ToString, KombiIni)
    ModINI.IniWriteString("Main", "Min", num_Minuten.Value.ToString, KombiIni)
    ' Len is read from the new row's num_Minute, which nothing here sets.
    ModINI.IniWriteString("Main", "Len", item.num_Minute.Value.ToString, KombiIni)
    ModINI.IniWriteString("Main", "Text", TextBox1.Text, KombiIni)
  End Sub
End Class
