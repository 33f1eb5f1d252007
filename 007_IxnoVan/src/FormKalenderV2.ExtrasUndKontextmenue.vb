' Handles the calendar form's menu and context-menu commands: starting maintenance and helper
' programs, opening dialogs, and acting on the appointment, date, resource or grid that the last
' click left in shared fields such as ClickedTermin, ClickedDate, ClickedRess and ClickedGrid.
' Appointment commands either go through FormTermin or write directly with DBSetTermin or
' DBDeleteTermin. After a change they call Stack_setNextIndex(BMP_Count_Akt) and then
' StartRefreshGridsFromStack to redraw the grids. CopiedTermin carries an appointment from copy or
' cut to paste. Print commands set PrintMode, PrintDatVon and PrintDatBis and reset
' globalerZeilenCounter before PrintDocument1.Print, reusing storedPageSettings from the page
' setup dialog.
Imports System
Imports System.Object
Imports System.Drawing
Imports System.Diagnostics
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Windows
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports IxnoVan.GlobalSuchen
Imports Microsoft.VisualBasic
Imports Microsoft.Win32

Partial Public Class FormKalenderV2
	Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

#Region "Variablen"

#End Region

	''' <summary>
	''' The reorganisation program in the application folder starts only after a Yes answer, and No
	''' is the preselected button. This form then closes, in line with the prompt that the calendar
	''' be ended at every workstation.
	''' </summary>
	Private Sub DatenbankReorganisierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatenbankReorganisierenToolStripMenuItem.Click
		Dim OPP As New Process
		If (MessageBox.Show("WICHTIG: Es muss der Kalender an JEDER Arbeitsstation beendet werden" + vbNewLine + vbNewLine + "Wollen Sie jetzt die Reorganisation starten?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then
			OPP.StartInfo.FileName = IO.Path.Combine(Application.StartupPath, "DBReorganisation.exe")
			OPP.Start()
			Me.Close()
		End If
	End Sub

	''' <summary>
	''' Follows the same flow as the reorganisation command, but for the archiving program.
	''' Declining starts nothing and leaves the form open.
	''' </summary>
	Private Sub AlteTermineArchivierenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlteTermineArchivierenToolStripMenuItem.Click
		Dim OPP As New Process
		If (MessageBox.Show("WICHTIG: Es muss der Kalender an JEDER Arbeitsstation beendet werden" + vbNewLine + vbNewLine + "Wollen Sie jetzt die Archivierung starten?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then
			OPP.StartInfo.FileName = IO.Path.Combine(Application.StartupPath, "DBArchivierung.exe")
			OPP.Start()
			Me.Close()
		End If
	End Sub

	''' <summary>
	''' Hands the logged-in MyUser to the user-administration dialog, shows it modally and disposes
	''' it after it closes.
	''' </summary>
	Private Sub BenutzerverwaltungToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Benutzerverwaltung.Click
		Dim MyFormUserAdmin As New frmUserAdmin
		MyFormUserAdmin.User = MyUser
		MyFormUserAdmin.ShowDialog()
		MyFormUserAdmin.Dispose()
	End Sub

	''' <summary>
	''' Unlike the two database tools, the updater starts without a confirmation prompt, and the
	''' form closes right away.
	''' </summary>
	Private Sub Update_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_ToolStripMenuItem.Click
		Dim OPP As New Process
		OPP.StartInfo.FileName = IO.Path.Combine(Application.StartupPath, "UpdateFromServer.exe")
		OPP.Start()
		Me.Close()
	End Sub

	''' <summary>
	''' MySettingsTabPage tells LoadSettingsForm which page to open. This entry uses 1, and the
	''' other settings entry uses 2.
	''' </summary>
	Private Sub EinstellungenToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem2.Click
		MySettingsTabPage = 1
		LoadSettingsForm(sender, e)
	End Sub

	Private Sub HilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem.Click
		Dim MyProcess As New Process
		' The help file is given as a bare relative name, so it is resolved against the process's
		' current directory, not Application.StartupPath as the other launchers use.
		MyProcess.StartInfo.FileName = "Kalenderhilfe 2.0.chm"
		MyProcess.Start()
	End Sub
	Private Sub Lizenz_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lizenz_ToolStripMenuItem.Click
		Dim lizenzForm As New Form_Lizenzierung
		lizenzForm.ShowDialog()
	End Sub

	Private Sub Info_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Info_ToolStripMenuItem.Click
		Dim MyInfoForm As New FormInfo
		' An OK result writes OhneNachfrage=True into the Allgemein section of Kalender.ini, and
		' any other result leaves that setting untouched. The dialog is disposed in both cases.
		If MyInfoForm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
			setSetting(getAppPath() & "Kalender.ini", "Allgemein", "OhneNachfrage", "True")
		End If
		MyInfoForm.Dispose()
	End Sub

	Private Sub NeueFeaturesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeueFeaturesToolStripMenuItem.Click
		Dim MyProcess As New Process
		MyProcess.StartInfo.FileName = "Notepad.exe"
		' Opens FeatureList.txt from the application folder in Notepad.
		MyProcess.StartInfo.Arguments = Application.StartupPath & "\FeatureList.txt"
		MyProcess.Start()
	End Sub

	Private Sub KalenderiniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KalenderiniToolStripMenuItem.Click
		' Kalender.ini opens in Notepad only after the warning is confirmed with OK, and Cancel is
		' preselected. DefaultDesktopOnly shows the box on the default desktop instead of owned by
		' this form.
		If MessageBox.Show("Achtung!" & vbNewLine & "Änderungen in dieser Datei können dazu führen, dass die Anwendung nicht mehr richtig funktioniert.", "Hinweis", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly, False) = Windows.Forms.DialogResult.OK Then
			Dim myProcess As New Process
			myProcess.StartInfo.FileName = "Notepad.exe"
			myProcess.StartInfo.Arguments = Application.StartupPath & "\Kalender.ini"
			myProcess.Start()
		End If
	End Sub

	Private Sub QuickSupportStartenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickSupportStartenToolStripMenuItem.Click
		Dim MyProcess As New Process
		' Starts the remote-support program shipped in the application folder, without asking for
		' confirmation.
		MyProcess.StartInfo.FileName = Application.StartupPath & "\TeamviewerQS.exe"
		MyProcess.Start()
	End Sub

	Private Sub OnlineUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineUpdateToolStripMenuItem.Click
		' Runs the online update by calling the updater's init with True.
		Dim updater As New SolvaNex.Class_Update()
		updater.init(True)
	End Sub

	Private Sub SucheNachFreiemTerminToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SucheNachFreiemTerminToolStripMenuItem.Click

	End Sub

	''' <summary>
	''' Looks at every grid of the current bitmap set BMP_KalGridZuBMPArrays(BMP_Count_Akt) and
	''' tests whether its headline lies under the stored mouse point (AMPx_U_D, AMPy_U_D). For a
	''' hit, the grid's Tag is the resource, and searchFreeDate searches from the day after the grid
	''' date, so a grid on the 10th starts the search on the 11th. The found date is selected in
	''' MonthCalendar1, and the DateSelected handler is called by hand because setting
	''' SelectionStart in code does not raise that event.
	''' </summary>
	Private Sub SucheNachFreiemTerminAbAktDatumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SucheNachFreiemTerminAbAktDatumToolStripMenuItem.Click
		For Each myGrid As Class_Termin_Grid In BMP_KalGridZuBMPArrays(BMP_Count_Akt)
			If myGrid.IsHeadlineClicked(New Point(Me.AMPx_U_D, Me.AMPy_U_D)) Then
				Dim myRessource As ClassRessource = myGrid.Tag
				MonthCalendar1.SelectionStart = searchFreeDate(myRessource.getID, True, myGrid.Datum.AddDays(1))
				MonthCalendar1_DateSelected(sender, New System.Windows.Forms.DateRangeEventArgs(MonthCalendar1.SelectionStart, MonthCalendar1.SelectionStart))
			End If
		Next
	End Sub

	Private Sub TerminÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminÖffnenToolStripMenuItem.Click
		' Opens the clicked appointment in FormTermin with the availability-check flag. OK sets
		' ForceChange and queues a grid refresh. Any other result only stamps the appointment's
		' last-change time with Now through DBUpdateTerminLastChange and does not refresh the
		' grids.
		Dim MyFormTermin As New FormTermin(bCheckRessourcenVerfuegbarkeit)
		MyFormTermin.setTermin(ClickedTermin)
		If MyFormTermin.ShowDialog = Windows.Forms.DialogResult.OK Then
			ForceChange = True
			Stack_setNextIndex(BMP_Count_Akt)
			StartRefreshGridsFromStack()
		Else
			DBUpdateTerminLastChange(ClickedTermin, Now)
		End If
		MyFormTermin.Dispose()
	End Sub

	Private Sub NeuerTerminToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuerTerminToolStripMenuItem.Click
		' Builds a new appointment in the clicked slot that lasts one interval of the clicked
		' resource. For example, ClickedDate 09:00 with getIntervall 15 gives 09:00–09:15.
		Dim NeuerZTermin As New ClassTermin
		NeuerZTermin.setDatumVon(ClickedDate)
		NeuerZTermin.setDatumBis(ClickedDate.AddMinutes(ClickedRess.getIntervall))
		' Both branches register the clicked resource as primary and as ordinary resource; only
		' the order of the two calls depends on isPrimary.
		If ClickedRess.isPrimary Then
			NeuerZTermin.addPrimaryRessource(ClickedRess.getID())
			NeuerZTermin.addRessource(ClickedRess.getID())
		Else
			NeuerZTermin.addRessource(ClickedRess.getID())
			NeuerZTermin.addPrimaryRessource(ClickedRess.getID())
		End If

		Dim MyNeuerTermin As New FormTermin(bCheckRessourcenVerfuegbarkeit)
		MyNeuerTermin.setTermin(NeuerZTermin)
		' On OK the new appointment's ID is added to alleAktuellenTermineEinesPatienten and the
		' grids are refreshed. A cancelled dialog changes nothing.
		If MyNeuerTermin.ShowDialog = Windows.Forms.DialogResult.OK Then
			alleAktuellenTermineEinesPatienten.Add(MyNeuerTermin.getTermin.getID)
			Stack_setNextIndex(BMP_Count_Akt)
			StartRefreshGridsFromStack()
		End If
		MyNeuerTermin.Dispose()
	End Sub

	Private Sub TerminEinfügenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminEinfügenToolStripMenuItem.Click
		' Pastes CopiedTermin at the clicked slot, so it relies on the copy or cut command having
		' set CopiedTermin. Patient name, patient number, colour, private flag and text are
		' carried over. Resources are not carried over; they come from the clicked resource
		' instead.
		Dim NeuerZTermin As New ClassTermin

		NeuerZTermin.PatName_text = CopiedTermin.PatName_text
		NeuerZTermin.Pat_NR_AIS = CopiedTermin.Pat_NR_AIS
		NeuerZTermin.setFarbe(CopiedTermin.getFarbe)
		NeuerZTermin.PrivatPatient = CopiedTermin.PrivatPatient
		NeuerZTermin.setText(CopiedTermin.getText)

		NeuerZTermin.setDatumVon(ClickedDate)
		' Keeps the original length in whole minutes. For example, a copy of 10:00–10:45 pasted at
		' 14:30 becomes 14:30–15:15.
		NeuerZTermin.setDatumBis(ClickedDate.AddMinutes(DateDiff(DateInterval.Minute, CopiedTermin.getDatumVon, CopiedTermin.getDatumBis)))
		If ClickedRess.isPrimary Then
			NeuerZTermin.addPrimaryRessource(ClickedRess.getID())
			NeuerZTermin.addRessource(ClickedRess.getID())
		Else
			NeuerZTermin.addRessource(ClickedRess.getID())
			NeuerZTermin.addPrimaryRessource(ClickedRess.getID())
		End If

		' The per-hour limit is checked only when the setting is non-empty. When
		' MaxTermineInStundeErreicht reports the limit reached, the paste is dropped before
		' anything is written.
		If MySettings.Ressourcen_MaxTermineInStunde <> "" Then
			If MaxTermineInStundeErreicht(ClickedRess, NeuerZTermin.getDatumVon, NeuerZTermin) Then
				Exit Sub
			End If
		End If

		' Saves straight to the database without opening FormTermin.
		DBSetTermin(NeuerZTermin, False)

		' For this AnbindungAIS case, a patient number other than -1 also gets a record-card line
		' for the new appointment in the linked system.
		Select Case AnbindungAIS
			Case "Q-Med"
				Dim QPatID As Integer = Convert.ToInt64(NeuerZTermin.Pat_NR_AIS)
				If QPatID <> -1 Then
					QMed_AddKarteikartenzeile(NeuerZTermin, QPatID)
				End If
		End Select

		Stack_setNextIndex(BMP_Count_Akt)
		StartRefreshGridsFromStack()
	End Sub

	Private Sub ZuDatumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZuDatumToolStripMenuItem.Click

	End Sub

	''' <summary>
	''' Toggles the done flag: 0 becomes 1, and any other value becomes 0.
	''' </summary>
	Private Sub UmschaltenErledigtOffenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UmschaltenErledigtOffenToolStripMenuItem.Click

		' Shows the small hourglass, at most 30×30 pixels, over the appointment while it is saved
		' and the grids refresh.
		WaitPanel_Start(ClickedTermin, True)

		If ClickedTermin.getErledigt = 0 Then
			ClickedTermin.setErledigt(1)
		Else
			ClickedTermin.setErledigt(0)
		End If

		DBSetTermin(ClickedTermin, False)

		' Foring change is needed here, because "Setlastrefresh"-Command will not do this change immidiatly
		ForceChange = True
		Stack_setNextIndex(BMP_Count_Akt)
		StartRefreshGridsFromStack()
	End Sub

	''' <summary>
	''' In demo mode cutting is refused and only the licence check runs.
	''' </summary>
	Private Sub AusschneidenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusschneidenToolStripMenuItem1.Click
		If DEMO Then
			lic.CheckIt(False, False)
			Exit Sub
		End If

		' Keeps a reference to the clicked appointment before its database row is deleted, so it
		' can still be pasted afterwards.
		CopiedTermin = ClickedTermin

		WaitPanel_Start(CopiedTermin)

		DBDeleteTermin(ClickedTermin)

		Select Case AnbindungAIS
			Case "Q-Med"
				' For a linked patient, meaning a number other than -1, the matching record-card
				' line in the linked system is removed as well.
				Dim QPatID As Integer = Convert.ToInt64(ClickedTermin.Pat_NR_AIS)
				If QPatID <> -1 Then
					QMed_DelKarteikartenzeile(QPatID, ClickedTermin.getID)
				End If
		End Select

		Stack_setNextIndex(BMP_Count_Akt)
		StartRefreshGridsFromStack()

		' The cut appointment is also handed to StartMenu_AddTermin, after the grid refresh has
		' been queued.
		StartMenu_AddTermin(CopiedTermin)
	End Sub

	''' <summary>
	''' Mit Panel Wait kann eine Sanduhr gezeigt werden, sodass der Anwender sieht, dass was passiert
	''' </summary>
	Private Sub WaitPanel_Start(ByVal Termin As ClassTermin, Optional ByVal small As Boolean = False)
		picbox_Wait.Visible = True
		' Turns the appointment's position in the panel content into visible coordinates.
		' AutoScrollPosition is negative when scrolled, so times -1 gives the scroll offset. For
		' example, content X 500 with AutoScrollPosition.X -200 gives 500 - 200 = 300.
		picbox_Wait.Location = New Point(Termin.LocationStart.X - Panel_Kalender.AutoScrollPosition.X * -1, Termin.LocationStart.Y - Panel_Kalender.AutoScrollPosition.Y * -1)
		' With small set, each side is capped at 30 pixels but never exceeds the appointment's own
		' size. Otherwise the box covers the whole appointment.
		If small Then
			picbox_Wait.Width = Math.Min(30, Termin.Breite)
			picbox_Wait.Height = Math.Min(30, Termin.Hoehe)
		Else
			picbox_Wait.Width = Termin.Breite
			picbox_Wait.Height = Termin.Hoehe
		End If

	End Sub

	''' <summary>
	''' Only hides the hourglass. Size and position stay as they are until the next WaitPanel_Start
	''' sets them again.
	''' </summary>
	Private Sub WaitPanel_Ende()
		picbox_Wait.Visible = False

	End Sub

	Private Sub TerminKopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TerminKopierenToolStripMenuItem.Click

		' In demo mode with more than 300 appointments, the licence check runs but copying still
		' goes ahead, whereas the follow-up command stops in the same case.
		If DEMO And DBGetAnzahlTermine(Nothing) > 300 Then
			lic.CheckIt(False, False)
		End If
		' Marks the clicked appointment as the source for a later paste and hands it to
		' StartMenu_AddTermin. Nothing is written to the database.
		CopiedTermin = ClickedTermin

		StartMenu_AddTermin(CopiedTermin)
	End Sub

	''' <summary>
	''' Demo installations with more than 300 appointments get the licence check and no follow-up
	''' appointment.
	''' </summary>
	Private Sub FolgeterminToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolgeterminToolStripMenuItem.Click
		If DEMO And DBGetAnzahlTermine(Nothing) > 300 Then
			lic.CheckIt(False, False)
			Exit Sub
		End If

		Dim NeuerZTermin As New ClassTermin

		Dim NeuerTerminForm As New FormTermin(bCheckRessourcenVerfuegbarkeit)
		' The follow-up starts when the clicked appointment ends and keeps its length, so
		' 08:00–08:30 gives 08:30–09:00. Only the text is copied over, not the patient fields.
		NeuerZTermin.setDatumVon(ClickedTermin.getDatumBis)
		NeuerZTermin.setDatumBis(NeuerZTermin.getDatumVon.AddMinutes(DateDiff(DateInterval.Minute, ClickedTermin.getDatumVon, ClickedTermin.getDatumBis)))
		If ClickedRess.isPrimary Then
			NeuerZTermin.addPrimaryRessource(ClickedRess.getID())
			NeuerZTermin.addRessource(ClickedRess.getID())
		Else
			NeuerZTermin.addRessource(ClickedRess.getID())
			NeuerZTermin.addPrimaryRessource(ClickedRess.getID())
		End If
		NeuerZTermin.setText(ClickedTermin.getText)

		NeuerTerminForm.setTermin(NeuerZTermin)

		If NeuerTerminForm.ShowDialog = Windows.Forms.DialogResult.OK Then
			alleAktuellenTermineEinesPatienten.Add(NeuerTerminForm.getTermin.getID)
			Stack_setNextIndex(BMP_Count_Akt)
			StartRefreshGridsFromStack()
		End If
		NeuerTerminForm.Dispose()
	End Sub

	Private Sub PatientAufrufenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientAufrufenToolStripMenuItem.Click

		PatientAufrufen()

	End Sub

	''' <summary>
	''' Stops early when QMed_CheckTopWindow returns False. It also does nothing for patient number
	''' -1 or for other AnbindungAIS values. Otherwise it brings the linked program to the front and
	''' activates the clicked appointment's patient there.
	''' </summary>
	Private Sub PatientAufrufen()
		Select Case AnbindungAIS
			Case "Q-Med"
				If QMed_CheckTopWindow() = False Then
					Exit Sub
				End If
				Dim QPatID As Integer = Convert.ToInt64(ClickedTermin.Pat_NR_AIS)
				If QPatID <> -1 Then
					Try
						' When CallQMedProcess is set, the first process with this name is
						' activated. If none runs, indexing element 0 throws, and execution lands
						' in the Catch below.
						If CallQMedProcess = True Then
							Dim qmedProcess() As Process
							qmedProcess = System.Diagnostics.Process.GetProcessesByName("OMNIS7")
							AppActivate(qmedProcess(0).Id)
						End If
						ModuleGlobal.BringQMedProcessToFront()
					Catch ex As Exception
						Dim MsgText = "Q-Med wurde nicht als Prozess gefunden." + vbNewLine + vbNewLine + "Lösung 1: Q-Med wurde nicht gestartet! Bitte starten Sie Q-Med" + vbNewLine + vbNewLine + "Lösung 2: Dieses Problem tritt in einer Terminalserver-Umgebungen auf. Dann muss diese Funktions deaktiviert werden!" + vbNewLine + vbNewLine + "Soll die Funktion deaktiviert werden?"
						' Yes turns the process lookup off both in Kalender.ini
						' (CallProcess=False) and for the current session, and the other cases do
						' nothing. The patient activation after the Try block runs whether or not
						' the lookup failed.
						Select Case MessageBox.Show(MsgText, "Fehler beim Aufruf von Q-Med", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
							Case Windows.Forms.DialogResult.Yes
								setSetting(getAppPath() & "Kalender.ini", "Allgemein", "CallProcess", "False")
								CallQMedProcess = False
							Case Windows.Forms.DialogResult.None
							Case Windows.Forms.DialogResult.OK
							Case Windows.Forms.DialogResult.Cancel
							Case Windows.Forms.DialogResult.Abort
							Case Windows.Forms.DialogResult.Retry
							Case Windows.Forms.DialogResult.Ignore
						End Select
					End Try

					Module_DDE.QMed_ActivatePatient(QPatID)
				End If
		End Select
	End Sub
	''' <summary>
	''' Demo mode only runs the licence check. Otherwise the appointment goes to StartMenu_AddTermin
	''' before the delete, unlike cut. CopiedTermin is not set, so a deleted appointment cannot be
	''' pasted.
	''' </summary>
	Private Sub LöschenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem1.Click
		If DEMO Then
			lic.CheckIt(False, False)
			Exit Sub
		End If
		WaitPanel_Start(ClickedTermin)

		StartMenu_AddTermin(ClickedTermin)

		DBDeleteTermin(ClickedTermin)

		Select Case AnbindungAIS
			Case "Q-Med"
				Dim QPatID As Integer = Convert.ToInt64(ClickedTermin.Pat_NR_AIS)
				If QPatID <> -1 Then
					QMed_DelKarteikartenzeile(QPatID, ClickedTermin.getID)
				End If
		End Select

		Stack_setNextIndex(BMP_Count_Akt)
		StartRefreshGridsFromStack()

	End Sub

	''' <summary>
	''' Declared Friend instead of Private, so code elsewhere in the assembly can open the settings
	''' directly on page 2.
	''' </summary>
	Friend Sub EinstellungenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem1.Click
		MySettingsTabPage = 2
		LoadSettingsForm(sender, e)
	End Sub

	''' <summary>
	''' The three day-view entries differ only in the span they pass: 7, 14 or 30 days.
	''' </summary>
	Private Sub TageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TageToolStripMenuItem.Click
		ShowWeekForm(7)
	End Sub

	Private Sub TageToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TageToolStripMenuItem1.Click
		ShowWeekForm(14)
	End Sub

	Private Sub TageToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TageToolStripMenuItem2.Click
		ShowWeekForm(30)
	End Sub

	''' <summary>
	''' Opens the multi-day view for the clicked resource, starting at the clicked date. This form's
	''' holiday settings are copied across so both views draw holidays alike. After the modal dialog
	''' closes, the grids are refreshed whatever it returned.
	''' </summary>
	Sub ShowWeekForm(ByVal Tage As Integer)

		Dim SelectedForm As New FormWochenanzeige()
		SelectedForm.MyRessource = ClickedRess
		SelectedForm.MyStartDatum = ClickedDate
		SelectedForm.MyTageAnzeigen = Tage
		SelectedForm.MyUser = MyUser

		SelectedForm.Grid_FeiertageAnzeigen = Grid_FeiertageAnzeigen
		SelectedForm.Grid_AktuellesFeiertagsJahr = Grid_AktuellesFeiertagsJahr
		SelectedForm.Grid_HintergrundDeaktivieren = Grid_HintergrundDeaktivieren
		SelectedForm.Grid_ErlaubteFeiertageDesJahres = Grid_ErlaubteFeiertageDesJahres
		SelectedForm.Grid_FeiertagsTerminEndeUhr = Grid_FeiertagsTerminEndeUhr
		SelectedForm.Grid_FeiertagsTerminStartUhr = Grid_FeiertagsTerminStartUhr
		SelectedForm.Grid_AlleFeiertage = Grid_AlleFeiertage
		SelectedForm.Grid_ErlaubteFeiertage_str = Grid_ErlaubteFeiertage_str

		SelectedForm.ShowDialog()
		Stack_setNextIndex(BMP_Count_Akt)
		StartRefreshGridsFromStack()
		SelectedForm.Dispose()
	End Sub

	Private Sub DruckenToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem2.Click

	End Sub

	''' <summary>
	''' PrintMode 0 prints only the clicked grid's day, with from and to both set to
	''' ClickedGrid.Datum. Stored page settings are applied before the printer dialog.
	''' globalerZeilenCounter is reset to 0 before each print run.
	''' </summary>
	Private Sub GeklickterTagUndRessourceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeklickterTagUndRessourceToolStripMenuItem.Click

		PrintMode = 0

		Dim MyPrintDialog As New PrintDialog
		PrintDatVon = ClickedGrid.Datum
		PrintDatBis = ClickedGrid.Datum
		If storedPageSettings IsNot Nothing Then
			PrintDocument1.DefaultPageSettings = storedPageSettings
		End If
		MyPrintDialog.Document = PrintDocument1
		If MyPrintDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
			PrintDocument1.DocumentName = i18n("Calendar ") & Format(ClickedGrid.Datum, "dd.MM.yyyy")
			globalerZeilenCounter = 0
			PrintDocument1.Print()
		Else

		End If
	End Sub

	''' <summary>
	''' PrintMode 1 prefills FormPrintSetting with the clicked day and resource. Only after OK there
	''' are its dates taken into PrintDatVon and PrintDatBis and the printer dialog shown.
	''' Cancelling either dialog prints nothing.
	''' </summary>
	Private Sub AktuelleRessoureUndDatumsintervallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AktuelleRessoureUndDatumsintervallToolStripMenuItem.Click
		PrintMode = 1
		Dim NewPrintSetting As New FormPrintSetting
		NewPrintSetting.DatumVon = ClickedGrid.Datum
		NewPrintSetting.DatumBis = ClickedGrid.Datum ' Weil immer nur Seitenweise gedruckt wird 3*36 Stunden auf einer Seite - ZAHNÄRZTE - öhöhö
		NewPrintSetting.Ressource = ClickedGrid.Ressource
		If NewPrintSetting.ShowDialog = Windows.Forms.DialogResult.OK Then
			PrintDatVon = NewPrintSetting.DatumVon
			PrintDatBis = NewPrintSetting.DatumBis
			Dim MyPrintDialog As New PrintDialog

			If storedPageSettings IsNot Nothing Then
				PrintDocument1.DefaultPageSettings = storedPageSettings
			End If
			MyPrintDialog.Document = PrintDocument1
			If MyPrintDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				PrintDocument1.DocumentName = i18n("Calender ") & Format(ClickedGrid.Datum, "dd.MM.yyyy")
				globalerZeilenCounter = 0
				PrintDocument1.Print()
			Else

			End If
		End If
		NewPrintSetting.Dispose()
	End Sub
	''' <summary>
	''' PrintMode 2 covers all selected resources over a chosen range. The settings form only
	''' displays their names joined with " / " after the "Ressourcen: " prefix.
	''' </summary>
	Private Sub AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleSelektiertenRessourcenUndDatumsintervallToolStripMenuItem.Click
		PrintMode = 2
		Dim NewPrintSetting As New FormPrintSetting
		NewPrintSetting.DatumVon = ClickedGrid.Datum
		NewPrintSetting.DatumBis = ClickedGrid.Datum '  Weil immer nur Seitenweise gedruckt wird 3*36 Stunden auf einer Seite - ZAHNÄRZTE - öhöhö
		Dim myRessourcen = GetSelectedRessourcen()
		NewPrintSetting.Ressource = "Ressourcen: "

		For Each ressource As ClassRessource In myRessourcen
			NewPrintSetting.Ressource = NewPrintSetting.Ressource & ressource.getName & " / "
		Next
		' This cuts the trailing " / " by ending one character before the last slash, so
		' "Ressourcen: A / B / " becomes "Ressourcen: A / B". With no selected resource there is
		' no slash, and the text is left as it is.
		If NewPrintSetting.Ressource.LastIndexOf("/") > 0 Then
			NewPrintSetting.Ressource = NewPrintSetting.Ressource.Substring(0, NewPrintSetting.Ressource.LastIndexOf("/") - 1)
		End If

		If NewPrintSetting.ShowDialog = Windows.Forms.DialogResult.OK Then
			PrintDatVon = NewPrintSetting.DatumVon
			PrintDatBis = NewPrintSetting.DatumBis
			Dim MyPrintDialog As New PrintDialog

			If storedPageSettings IsNot Nothing Then
				PrintDocument1.DefaultPageSettings = storedPageSettings
			End If
			MyPrintDialog.Document = PrintDocument1
			If MyPrintDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				PrintDocument1.DocumentName = i18n("Calender ") & Format(ClickedGrid.Datum, "dd.MM.yyyy")
				globalerZeilenCounter = 0
				PrintDocument1.Print()
			Else

			End If
		End If
		NewPrintSetting.Dispose()
	End Sub
	''' <summary>
	''' Identical to the previous handler except that it sets PrintMode 3.
	''' </summary>
	Private Sub AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlleSelektiertenRessourcenUndDatumsintervallSortDatumUhrzeitToolStripMenuItem.Click
		PrintMode = 3
		Dim NewPrintSetting As New FormPrintSetting
		NewPrintSetting.DatumVon = ClickedGrid.Datum
		NewPrintSetting.DatumBis = ClickedGrid.Datum  '  Weil immer nur Seitenweise gedruckt wird 3*36 Stunden auf einer Seite - ZAHNÄRZTE - öhöhö
		Dim myRessourcen = GetSelectedRessourcen()
		NewPrintSetting.Ressource = "Ressourcen: "

		For Each ressource As ClassRessource In myRessourcen
			NewPrintSetting.Ressource = NewPrintSetting.Ressource & ressource.getName & " / "
		Next
		' Same trimming as the previous print menu. Without a selected resource the text is left
		' as it is.
		If NewPrintSetting.Ressource.LastIndexOf("/") > 0 Then
			NewPrintSetting.Ressource = NewPrintSetting.Ressource.Substring(0, NewPrintSetting.Ressource.LastIndexOf("/") - 1)
		End If

		If NewPrintSetting.ShowDialog = Windows.Forms.DialogResult.OK Then
			PrintDatVon = NewPrintSetting.DatumVon
			PrintDatBis = NewPrintSetting.DatumBis
			Dim MyPrintDialog As New PrintDialog

			If storedPageSettings IsNot Nothing Then
				PrintDocument1.DefaultPageSettings = storedPageSettings
			End If
			MyPrintDialog.Document = PrintDocument1
			If MyPrintDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				PrintDocument1.DocumentName = i18n("Calender ") & Format(ClickedGrid.Datum, "dd.MM.yyyy")
				globalerZeilenCounter = 0
				PrintDocument1.Print()
			Else

			End If
		End If
		NewPrintSetting.Dispose()
	End Sub

	''' <summary>
	''' Has no Handles clause, so it runs only where it is attached as a handler. Without a valid
	''' printer it shows a message and opens no preview.
	''' </summary>
	Private Sub VorschauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim MyPreviewDialog As New PrintPreviewDialog
		If PrintDocument1.PrinterSettings.IsValid = False Then
			MessageBox.Show("Kein Drucker!")
			Exit Sub
		End If

		If storedPageSettings IsNot Nothing Then
			PrintDocument1.DefaultPageSettings = storedPageSettings
		End If

		MyPreviewDialog.Document = PrintDocument1

		globalerZeilenCounter = 0
		' Mono's preview leaves its own print controller, spent after one run, on the document;
		' the document's own one is put back, so the next preview or print works.
		Dim Drucksteuerung As PrintController = PrintDocument1.PrintController
		' The dialog result is not used, because the preview is only for viewing.
		If MyPreviewDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
		Else

		End If
		PrintDocument1.PrintController = Drucksteuerung

	End Sub

	''' <summary>
	''' Creates the page settings on first use. In metric regions the margins go from hundredths of
	''' an inch to tenths of a millimetre before the dialog opens, so 100 becomes 254. OK stores
	''' them through savePageSettings. Cancel converts them back, so storedPageSettings returns to
	''' hundredths.
	''' </summary>
	Private Sub SeiteEinrichtenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeiteEinrichtenToolStripMenuItem.Click
		Dim MyPageDialog As New PageSetupDialog
		If storedPageSettings Is Nothing Then
			storedPageSettings = New PageSettings()
		End If
		If RegionInfo.CurrentRegion.IsMetric Then
			Me.storedPageSettings.Margins = PrinterUnitConvert.Convert(Me.storedPageSettings.Margins, PrinterUnit.Display, PrinterUnit.TenthsOfAMillimeter)
		End If
		MyPageDialog.PageSettings = storedPageSettings
		If MyPageDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
			savePageSettings()
		ElseIf RegionInfo.CurrentRegion.IsMetric Then
			Me.storedPageSettings.Margins = PrinterUnitConvert.Convert(Me.storedPageSettings.Margins, PrinterUnit.TenthsOfAMillimeter, PrinterUnit.Display)
		End If
	End Sub

	''' <summary>
	''' Loads the patient of each appointment in the clicked grid into the linked program's current
	''' list. A failure for one appointment is swallowed, so the rest still load. The user must then
	''' refresh that list with F5.
	''' </summary>
	Private Sub PatientenDerGeklicktenRessourceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientenDerGeklicktenRessourceToolStripMenuItem.Click
		For Each myTermin As ClassTermin In ClickedGrid.GetAllTermine()
			Try
				QMed_LoadPatToCurrentQMedList(myTermin.Pat_NR_AIS)
			Catch ex As Exception

			End Try

		Next
		MessageBox.Show("Fertig! - Bitte aktualisieren Sie die Liste in QMed mit F5")
	End Sub

	Private Sub PatientenAllerGewähltenRessourcenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PatientenAllerGewähltenRessourcenToolStripMenuItem.Click
		' Unlike the single-grid variant, this reads the appointments per selected resource from
		' the database for the clicked date. It catches no errors, so one failure ends the loop
		' before the closing message.
		For Each myRessource As ClassRessource In GetSelectedRessourcen()
			For Each myTermin As ClassTermin In DBGetTermineZuRessourceUndDatum(myRessource, ClickedGrid.Datum, Nothing)
				QMed_LoadPatToCurrentQMedList(myTermin.Pat_NR_AIS)
			Next
		Next
		MessageBox.Show("Fertig! - Bitte aktualisieren Sie die Liste in QMed mit F5")
	End Sub

	''' <summary>
	''' The link text doubles as the state. "Erweitern..." switches to three stacked months at
	''' height 439, and the other text switches back to one month. The navigation bar is kept 50
	''' pixels taller than the calendar. On reducing, no height is set, so it follows whatever
	''' height MonthCalendar1 has after the dimension change.
	''' </summary>
	Private Sub ll_MonthCalendarErweitern_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles ll_MonthCalendarErweitern.LinkClicked
		If ll_MonthCalendarErweitern.Text = "Erweitern..." Then
			ll_MonthCalendarErweitern.Text = "Reduzieren..."

			MonthCalendar1.CalendarDimensions = New Size(1, 3)
			MonthCalendar1.Height = 439

			SimpleTaskBar_Navigation.Height = MonthCalendar1.Height + 50
		Else
			ll_MonthCalendarErweitern.Text = "Erweitern..."

			MonthCalendar1.CalendarDimensions = New Size(1, 1)

			SimpleTaskBar_Navigation.Height = MonthCalendar1.Height + 50

		End If
	End Sub

End Class
