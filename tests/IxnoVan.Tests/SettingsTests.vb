Imports System.Windows.Forms
Imports Xunit
Imports IxnoVan

''' <summary>
''' Settings and master data (the forms Extras > Einstellungen opens) against the test database:
''' a resource edited in Ressourcen (uc_Ressource) and the weekday list of Kalenderzeiten (Liste)
''' (HintergrundOptik).
''' </summary>
<Collection("Datenbank")>
Public Class SettingsTests

    Public Sub New()
        Assert.True(CBool(DatenbankFixture.Rufe("ModuleDatenbank", "DBStart", False, "")))
    End Sub

    <Fact>
    Public Sub Ressource_ZweimalGespeichertBleibtEineZeileMitDemNeuenNamen()
        Dim eintrag As New uc_Ressource(New ClassRessource)
        eintrag.SetAsNewRessource(False)
        Using form As New Form
            form.Controls.Add(eintrag)
            form.Show()
            Dim name As TextBox = CType(DatenbankFixture.Teil(eintrag, "txt_RessName"), TextBox)
            name.Text = "Sonografie"
            DatenbankFixture.Rufe(eintrag, "ll_Save_LinkClicked", Nothing, Nothing)
            name.Text = "Sonografie 2"
            DatenbankFixture.Rufe(eintrag, "ll_Save_LinkClicked", Nothing, Nothing)
        End Using
        Dim id As Integer = eintrag.GetRessource.getID
        Try
            Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Ressourcen WHERE name LIKE 'Sonografie%'"))
            Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Ressourcen WHERE ressource_id = @p0 AND name = 'Sonografie 2'", id))
        Finally
            DatenbankFixture.Zahl("DELETE FROM Tbl_Ressourcen WHERE name LIKE 'Sonografie%'; SELECT 0")
        End Try
    End Sub

    <Fact>
    Public Sub Ressource_NeuAngelegtUndGespeichertWirdGeloescht()
        Using form As New Form_RessourcenAdmin
            form.Show()
            DatenbankFixture.Rufe(form, "ll_neuPrimäre_LinkClicked", Nothing, Nothing)
            Dim liste As FlowLayoutPanel = CType(DatenbankFixture.Teil(form, "Flow_Ressourcen"), FlowLayoutPanel)
            Dim eintrag As uc_Ressource = CType(liste.Controls(liste.Controls.Count - 1), uc_Ressource)
            CType(DatenbankFixture.Teil(eintrag, "txt_RessName"), TextBox).Text = "Röntgen"
            DatenbankFixture.Rufe(eintrag, "ll_Save_LinkClicked", Nothing, Nothing)
            Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Ressourcen WHERE name = 'Röntgen'"))
            ' The confirmed delete runs on the worker, which shows the form's progress bar.
            DatenbankFixture.Rufe(eintrag, "DeleteRessource")
            Dim worker As Threading.Thread = CType(DatenbankFixture.Teil(eintrag, "DelWorker"), Threading.Thread)
            While Not worker.Join(50)
                Application.DoEvents()
            End While
            Application.DoEvents()
            Assert.Equal(0, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Ressourcen WHERE name = 'Röntgen'"))
            Assert.True(eintrag.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Kalenderzeiten_WochentageSindSichtbar()
        DatenbankFixture.Rufe("ModuleRessourcen", "initRessourcen")
        Using form As New HintergrundOptik
            form.Show()
            Dim liste As ListBox = CType(DatenbankFixture.Teil(form, "LbxWochentag"), ListBox)
            ' Each weekday's middle lies in the list's visible area, where a click picks it.
            For tag As Integer = 0 To 6
                Dim r As Drawing.Rectangle = liste.GetItemRectangle(tag)
                Dim mitte As New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2)
                Assert.True(liste.ClientRectangle.Contains(mitte), CStr(liste.Items(tag)))
                Assert.Equal(tag, liste.IndexFromPoint(mitte))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Kalenderzeiten_UngueltigeEingabeBleibtStehen()
        Dim r As ClassRessource = NeueRessource("Eingabe Test")
        Try
            Using form As New HintergrundOptik
                form.Show()
                Dim ressourcen As ComboBox = CType(DatenbankFixture.Teil(form, "combRessource"), ComboBox)
                ressourcen.SelectedIndex = ressourcen.Items.IndexOf("Eingabe Test")
                ' No weekday is picked, so the check refuses the new entry.
                Dim text As TextBox = CType(DatenbankFixture.Teil(form, "txtZusatztext"), TextBox)
                text.Text = "Mittagspause"
                CType(DatenbankFixture.Teil(form, "combZeitEndeH"), ComboBox).SelectedIndex = 9
                ' The check's message box is closed as soon as it shows.
                DatenbankFixture.Meldungen(Sub() DatenbankFixture.Rufe(form, "btnTerminEintragen_Click", Nothing, EventArgs.Empty))
                Assert.Equal("Mittagspause", text.Text)
                Assert.Equal(9, CType(DatenbankFixture.Teil(form, "combZeitEndeH"), ComboBox).SelectedIndex)
            End Using
            Assert.Equal(0, DatenbankFixture.Zahl("SELECT count(*) FROM Hintergrund WHERE ressource = @p0", r.getID))
        Finally
            DatenbankFixture.Zahl("DELETE FROM Hintergrund WHERE ressource = @p0; DELETE FROM Tbl_Ressourcen WHERE ressource_id = @p0; SELECT 0", r.getID)
        End Try
    End Sub

    <Fact>
    Public Sub Kalenderzeiten_KernzeitBleibtNachDemWechselZuSonstigenGespeichert()
        Dim r As ClassRessource = NeueRessource("Kernzeit Test")
        Try
            Using form As New FormHintergrund
                form.Show()
                Dim ressourcen As ComboBox = CType(DatenbankFixture.Teil(form, "cmb_Ressourcen"), ComboBox)
                ressourcen.SelectedIndex = ressourcen.Items.IndexOf("Kernzeit Test")
                ' One core-time cell (Monday 08:00) is painted, then the user switches to the other
                ' periods and saves.
                Dim zeilen As ArrayList = CType(DatenbankFixture.Teil(form, "meineLabels"), ArrayList)
                Dim zelle As Object = CType(zeilen(32), ArrayList)(0)
                DatenbankFixture.Rufe(form, "labels_MouseDown", zelle, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                DatenbankFixture.Rufe(form, "labels_MouseUp", zelle, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                CType(DatenbankFixture.Teil(form, "rb_sonstige"), RadioButton).Checked = True
                ' Save confirms with a message box; it is closed as soon as it shows.
                DatenbankFixture.Meldungen(Sub() DatenbankFixture.Rufe(form, "btn_save_Click", Nothing, EventArgs.Empty))
            End Using
            Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Hintergrund WHERE ressource = @p0 AND status = 'kz' AND StartZeit = '08:00'", r.getID))
            Assert.Equal(0, DatenbankFixture.Zahl("SELECT count(*) FROM Hintergrund WHERE ressource = @p0 AND status = 'rz'", r.getID))
        Finally
            DatenbankFixture.Zahl("DELETE FROM Hintergrund WHERE ressource = @p0; DELETE FROM Tbl_Ressourcen WHERE ressource_id = @p0; SELECT 0", r.getID)
        End Try
    End Sub

    <Fact>
    Public Sub Kalenderzeiten_FehlgeschlagenesSpeichernBehaeltDieGespeichertenZeiten()
        Dim r As ClassRessource = NeueRessource("Speicherfehler Test")
        Try
            Using form As New FormHintergrund
                form.Show()
                Dim ressourcen As ComboBox = CType(DatenbankFixture.Teil(form, "cmb_Ressourcen"), ComboBox)
                ressourcen.SelectedIndex = ressourcen.Items.IndexOf("Speicherfehler Test")
                Dim zeilen As ArrayList = CType(DatenbankFixture.Teil(form, "meineLabels"), ArrayList)
                ' Monday 08:00 is saved as core time; then 09:00 is added and the next save fails in
                ' the database.
                For Each zeile As Integer In {32, 36}
                    If zeile = 36 Then DatenbankFixture.Zahl("CREATE TRIGGER hg_fehler BEFORE INSERT ON Hintergrund FOR EACH ROW SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Fehler'; SELECT 0")
                    Dim zelle As Object = CType(zeilen(zeile), ArrayList)(0)
                    DatenbankFixture.Rufe(form, "labels_MouseDown", zelle, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                    DatenbankFixture.Rufe(form, "labels_MouseUp", zelle, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                    DatenbankFixture.Meldungen(Sub() DatenbankFixture.Rufe(form, "btn_save_Click", Nothing, EventArgs.Empty))
                Next
            End Using
            Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Hintergrund WHERE ressource = @p0 AND status = 'kz' AND StartZeit = '08:00'", r.getID))
        Finally
            DatenbankFixture.Zahl("DROP TRIGGER IF EXISTS hg_fehler; DELETE FROM Hintergrund WHERE ressource = @p0; DELETE FROM Tbl_Ressourcen WHERE ressource_id = @p0; SELECT 0", r.getID)
        End Try
    End Sub

    ' A resource of the default category, known to the resource lists.
    Private Shared Function NeueRessource(ByVal name As String) As ClassRessource
        Dim r As New ClassRessource
        r.setName(name)
        r.setKat_ID(1)
        r.setLevel(1)
        r.setReihenfolge(1)
        r.setIntervall(15)
        DatenbankFixture.Rufe("ModuleDatenbank", "DBInsertRessource", r)
        DatenbankFixture.Rufe("ModuleRessourcen", "initRessourcen")
        Return r
    End Function
End Class
