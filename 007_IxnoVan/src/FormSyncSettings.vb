Imports Microsoft.Office.Interop
Public Class FormSyncSettings
    'Flag ob Sync. aktiv ist
    Public SyncAktiv As Boolean = False
    'Die Kalenderressource die synchronisiert werden soll
    Public SelectedRessource As String = ""
    'Der Outlookkalender der synronisiert werden soll
    Public SelectedKalender As String = ""
    'Datumsbereich des Outlook-Kalenders zum Abgleichen
    'Zeitraum liegt relativ zum aktuellen Datum
    'In der Zukunft gibt es allerdings Datumsbegrenzungen
    Public ZeitZurueck As String = ""
    Public ZeitVor As String = ""
    'Sollen Termine mit QMed Patienten mit Synchronisiert werden?
    Public QMedPatSync As Boolean = False

    Private MyStyle As Class_FormStyle

    Private Sub FormSyncSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False

        MyStyle = New Class_FormStyle(Me, "Outlook Synchronisation")


        For Each R As ClassRessource In ModuleDatenbank.DBGetAlleRessourcen
            'Nur primäre Ressourcen können synchronisiert werden
            If R.isPrimary = True Then
                Combo_KalRess.Items.Add(R.getName)
            End If

        Next

        If SelectedRessource <> "" Then
            Combo_KalRess.SelectedItem = SelectedRessource
        ElseIf Combo_KalRess.Items.Count > 0 Then
            'Beim ersten Start wird die erste Ressource vorausgewählt
            Combo_KalRess.SelectedItem = Combo_KalRess.Items.Item(0) 'Erste Ressource
        End If

        Combo_OutlookKal.Items.Add("Standardkalender")

        Dim OutlookApp As New Outlook.Application
        'Hier wird der Standardkalender eingetragen
        'Diesem müssen immer alle untergordneten Kalender folgen...
        Dim OutlookNameSpace As Outlook.NameSpace = CType(OutlookApp.GetNamespace("MAPI"), Outlook.NameSpace)
        Dim olCalendar As Outlook.MAPIFolder = OutlookNameSpace.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderCalendar)
        ' Only direct subfolders of the default calendar are listed. The choice is stored by name,
        ' so two folders with the same name can't be told apart.
        For Each folder As Outlook.MAPIFolder In olCalendar.Folders
            Combo_OutlookKal.Items.Add(folder.Name)
        Next
        If Runtime.InteropServices.Marshal.IsComObject(OutlookApp) Then
            Runtime.InteropServices.Marshal.ReleaseComObject(olCalendar)
            Runtime.InteropServices.Marshal.ReleaseComObject(OutlookNameSpace)
            Runtime.InteropServices.Marshal.ReleaseComObject(OutlookApp)
        End If

        'Soll noch ausgewählte Option bei einem Neustart wiederhergestellt werden
        If SelectedKalender <> "" Then
            Combo_OutlookKal.SelectedItem = SelectedKalender
        Else
            ' Index 0 is always "Standardkalender", since it is added before the subfolders.
            Combo_OutlookKal.SelectedItem = Combo_OutlookKal.Items.Item(0) 'Standardkalender
        End If

        'Soll noch ausgewählte Option bei einem Neustart wiederhergestellt werden
        If ZeitZurueck <> "" Then
            Combo_ZeitZ.SelectedItem = ZeitZurueck
        Else
            Combo_ZeitZ.SelectedItem = Combo_ZeitZ.Items.Item(0)
        End If

        'Soll noch ausgewählte Option bei einem Neustart wiederhergestellt werden
        If ZeitVor <> "" Then
            Combo_ZeitV.SelectedItem = ZeitVor
        Else
            Combo_ZeitV.SelectedItem = Combo_ZeitV.Items.Item(0)
        End If

        'Soll noch ausgewählte Option bei einem Neustart wiederhergestellt werden
        cbx_SyncAktiv.Checked = SyncAktiv

        cbx_QMedPatSync.Checked = QMedPatSync

    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        'Werte in die öffentlichen Variablen übertragen 
        Me.DialogResult = Windows.Forms.DialogResult.OK
        SyncAktiv = cbx_SyncAktiv.Checked

        ' With nothing selected this stores Nothing. Load compares that equal to "", so the
        ' defaults apply again.
        SelectedRessource = CType(Combo_KalRess.SelectedItem, String)
        SelectedKalender = CType(Combo_OutlookKal.SelectedItem, String)
        ZeitVor = CType(Combo_ZeitV.SelectedItem, String)
        ZeitZurueck = CType(Combo_ZeitZ.SelectedItem, String)
        QMedPatSync = cbx_QMedPatSync.Checked

        Me.Close()

    End Sub


    Private Sub btn_Cancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub Combo_OutlookKal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo_OutlookKal.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' This also fires from Load when a saved SyncAktiv of True is restored. That path only locks
    ''' the panel and shows no prompt. The settings stay editable only while sync is off.
    ''' </summary>
    Private Sub cbx_SyncAktiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_SyncAktiv.CheckedChanged
        'Panel deaktivieren, wenn Syncro deaktiviert ist
        If Not cbx_SyncAktiv.Checked Then
            If MessageBox.Show("IxnoVan speichert einige Informationen der Outlooktermine. Diese müssen gelöscht werden wenn Ressource geändert wird. Wenn nur der Zeitbereich geändert werden soll, müssen die Informationen erhalten bleiben." & vbNewLine & vbNewLine & _
                               "Ja, die Ressource wird geändert." & _
                           vbNewLine & "Nein, es wird nur der Zeitbereich geändert.", "Sync. zurücksetzen", _
             MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                SyncZuruecksetzen()
            End If
            Panel_SyncSettings.Enabled = True
        Else
            Panel_SyncSettings.Enabled = False
        End If

    End Sub

    Private Sub SyncZuruecksetzen()
        'Löscht Syncrelevante Informationen
        ProgressBar1.Visible = True

        'Flag zur Synchronisation bei allen Terminen löschen
        Dim Termine() As Integer = ModuleDatenbank.DBGetAlleTerminIDs
        For i As Integer = 0 To Termine.Length - 1
            Dim Termin As ClassTermin
            ' Each appointment is handled in its own Try, so one that fails to load or save is
            ' skipped and the loop goes on.
            Try
                Termin = ModuleDatenbank.DBGetTerminZuID(Termine(i), Nothing, False)

                ' An empty OutlookID drops the appointment's link to Outlook; it takes effect only
                ' through the DBSetTermin call below.
                Termin.OutlookID = ""

                ModuleDatenbank.DBSetTermin(Termin, False)
            Catch
            End Try

            Try
                ' "/" yields a Double that is rounded on assignment: with 5 appointments, i = 2
                ' gives 200 / 4 = 50 and the last one gives 100. Any value the bar rejects is
                ' dropped by the Catch.
                ProgressBar1.Value = (i * 100) / (Termine.Length - 1)
            Catch
            End Try
        Next
        ' This runs once, after every appointment has been processed.
        ModuleDatenbank.DBsync_DeleteDelAppList()

        ProgressBar1.Visible = False

    End Sub

End Class
