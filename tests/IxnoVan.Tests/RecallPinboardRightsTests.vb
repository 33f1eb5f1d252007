Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' Recall system, pinboard, user rights and settings through the program's own code against the
''' test database (DatenbankFixture).
''' </summary>
<Collection("Datenbank")>
Public Class RecallPinboardRightsTests

    Private Shared Function Rufe(ByVal modul As String, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Return DatenbankFixture.Rufe(modul, methode, args)
    End Function

    Public Sub New()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
    End Sub

    <Fact>
    Public Sub Recall_WirdGespeichertUndAlsErledigtMarkiert()
        Dim bez As String = "Recall " & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The card shows the recall's patient from Tbl_Patient (as the patient import fills it).
        DatenbankFixture.Zahl("INSERT INTO Tbl_Patient (pat_nr_ais, pat_anrede, pat_titel, pat_name, pat_vorname, pat_gebdat, pat_str, pat_plz, pat_ort, pat_tel) " &
             "VALUES ('4711', 'Herr', '', 'Muster', 'Max', '1970-01-02', 'Hauptstr. 1', '12345', 'Berlin', '030-1234'); SELECT 0")
        Dim recall As New IxnoVan.ClassRecall
        recall.PatID = 4711
        recall.Bez = bez
        ReDim recall.items(0)
        recall.items(0) = New IxnoVan.ClassRecallItem With {.Bez = "Kontrolle", .Memo = "", .TWMQJ_Wert = 1, .TWMQJ = "t",
                                                            .DatRecall = Date.Today.AddDays(1), .DatErledigt = New Date(1900, 1, 1)}
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBRecall_SetRecall", recall, -1)))

        Dim id As Integer = DatenbankFixture.Zahl("SELECT r_id FROM Tbl_Recall WHERE r_Bez = @p0", bez)
        Dim geladen As IxnoVan.ClassRecall = CType(Rufe("ModuleDatenbank", "DBRecall_GetRecall", id), IxnoVan.ClassRecall())(0)
        Assert.Equal(Date.Today.AddDays(1), geladen.items(0).DatRecall.Date)

        ' "Erledigt" on the recall's card, as Form_RecallStart shows it.
        Using karte As New IxnoVan.contrRecall
            karte.Recall = geladen
            karte.Item_ID = geladen.items(0).id
            karte.CalculateFormItems()
            karte.SetErledigt()
        End Using
        Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_RecallItem WHERE ri_RecallID = @p0 AND DATE(ri_DatErledigt) = CURDATE()", id))
    End Sub

    <Fact>
    Public Sub RecallVorlage_DatenFolgenAufeinander()
        ' frmNewRecall chains each step from the previous step's date: PZR (6 m), then Kontrolle (1 q).
        Dim start As New Date(2026, 8, 31)
        Dim pzr As Date = CDate(Rufe("Modul_Defs", "CalculateDateFromRecallEntry", start, 6, "m", False))
        Dim kontrolle As Date = CDate(Rufe("Modul_Defs", "CalculateDateFromRecallEntry", pzr, 1, "q", False))
        Assert.Equal(New Date(2027, 2, 28), pzr)
        Assert.Equal(New Date(2027, 5, 28), kontrolle)
        Assert.Equal(New Date(2026, 8, 17), CDate(Rufe("Modul_Defs", "CalculateDateFromRecallEntry", start, 2, "w", True)))
    End Sub

    <Fact>
    Public Sub RecallVorlage_OhneIhreSchritteGespeichertBehaeltKeinen()
        Dim bez As String = "Vorlage " & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' A new pattern with one step (6 months), as frmRecallPattern builds it.
        Using neu As New IxnoVan.frmRecallPattern
            neu.Show()
            CType(DatenbankFixture.Teil(neu, "txt_Bezeichnung"), TextBox).Text = bez
            CType(DatenbankFixture.Teil(neu, "txtBezeichnung"), TextBox).Text = "Kontrolle"
            CType(DatenbankFixture.Teil(neu, "txtTWMJQ_Wert"), TextBox).Text = "6"
            CType(DatenbankFixture.Teil(neu, "ComboTMWJQ"), ComboBox).Text = "Monat(e)"
            DatenbankFixture.Rufe(neu, "btn_AddRecallItem_Click", Nothing, EventArgs.Empty)
            DatenbankFixture.Rufe(neu, "btn_save_Click", Nothing, EventArgs.Empty)
        End Using
        Dim id As Integer = DatenbankFixture.Zahl("SELECT rp_id FROM Tbl_RecallPattern WHERE rp_Bez = @p0", bez)
        Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_RecallPatternRelation WHERE rpr_rpId = @p0", id))

        ' Edited again: its only step is removed from the list, then the pattern is saved.
        Using bearbeiten As New IxnoVan.frmRecallPattern With {.isNew = False, .RecallPatternID = id}
            bearbeiten.Show()
            CType(DatenbankFixture.Teil(bearbeiten, "lv_RecallPatternItems"), ListView).Items(0).Selected = True
            DatenbankFixture.Rufe(bearbeiten, "btn_delItem_Click", Nothing, EventArgs.Empty)
            DatenbankFixture.Rufe(bearbeiten, "btn_save_Click", Nothing, EventArgs.Empty)
        End Using
        Assert.Equal(0, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_RecallPatternRelation WHERE rpr_rpId = @p0", id))
    End Sub

    <Fact>
    Public Sub Pinboard_NotizWirdGespeichertUndWiederGeladen()
        Dim text As String = "Labor anrufen " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim notiz As New IxnoVan.contrNotizzettel
        notiz.NotePadText = text
        notiz.Gueltig = Date.Today.AddDays(7)
        Dim id As Integer = CInt(Rufe("ModuleDatenbank", "DBPinboard_SetNotepad", notiz))
        Assert.NotEqual(-1, id)

        notiz.ID = id
        notiz.NotePadText = text & " (erledigt)"
        Assert.Equal(id, CInt(Rufe("ModuleDatenbank", "DBPinboard_SetNotepad", notiz)))

        Dim alle As IxnoVan.contrNotizzettel() = CType(Rufe("ModuleDatenbank", "DBPinboard_GetAllNotepads"), IxnoVan.contrNotizzettel())
        Dim wieder As IxnoVan.contrNotizzettel = Array.Find(alle, Function(n) n.ID = id)
        Assert.Equal(text & " (erledigt)", wieder.NotePadText)
    End Sub

    <Fact>
    Public Sub Benutzerrecht_ErteiltUndVerweigertGiltBeimNaechstenAnmelden()
        Dim name As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBUser_UserName_Insert", name, "geheim", "Anna", "Schmidt")))
        Dim userId As Integer = DatenbankFixture.Zahl("SELECT User_ID FROM tbl_user_user_name WHERE UserName = @p0", name)
        Dim recht As Integer = DatenbankFixture.Zahl("SELECT Rechte_ID FROM tbl_user_rechte WHERE Bez = 'Notizzettel bearbeiten'")

        ' As FormUserRechte saves its two lists.
        Dim erlaubt As New Collection From {recht}
        Rufe("ModuleDatenbank", "DBUser_UserVerweigerteRechte_Update", New Collection, userId)
        Rufe("ModuleDatenbank", "DBUser_UserErlaubteRechte_Update", erlaubt, userId)
        Dim benutzer As New IxnoVan.ClassUser
        Assert.True(benutzer.Anmelden(name, "geheim"))
        Assert.True(benutzer.IstBerechtigt("Notizzettel bearbeiten"))
        Assert.False(benutzer.IstBerechtigt("Notizzettel löschen"))

        Rufe("ModuleDatenbank", "DBUser_UserVerweigerteRechte_Update", New Collection From {recht}, userId)
        benutzer.UserAbmelden()
        Assert.True(benutzer.Anmelden(name, "geheim"))
        Assert.False(benutzer.IstBerechtigt("Notizzettel bearbeiten"))
    End Sub

    <Fact>
    Public Sub Benutzerrecht_ImZweitenFensterAngehaktWirdNurDortGespeichert()
        Dim name As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBUser_UserName_Insert", name, "geheim", "Anna", "Schmidt")))
        Dim userId As Integer = DatenbankFixture.Zahl("SELECT User_ID FROM tbl_user_user_name WHERE UserName = @p0", name)
        Dim recht As Integer = DatenbankFixture.Zahl("SELECT Rechte_ID FROM tbl_user_rechte WHERE Bez = 'Notizzettel bearbeiten'")

        ' FormUserRechte: the right is ticked as granted, then ticked as denied (the entry that is
        ' already selected, so no selection changes); Save keeps it denied only.
        Using rechte As New IxnoVan.FormUserRechte
            rechte.User__ID = userId
            rechte.Show()
            Dim erlaubt As Windows.Forms.CheckedListBox = CType(DatenbankFixture.Teil(rechte, "clbZugewiesen"), Windows.Forms.CheckedListBox)
            Dim verweigert As Windows.Forms.CheckedListBox = CType(DatenbankFixture.Teil(rechte, "clbVerweigert"), Windows.Forms.CheckedListBox)
            Dim i As Integer = erlaubt.FindStringExact("Notizzettel bearbeiten [" & recht & "]")
            Assert.True(i >= 0)
            erlaubt.SetItemChecked(i, True)
            verweigert.SetItemChecked(i, True)
            CType(DatenbankFixture.Teil(rechte, "btnSpeichern"), Windows.Forms.Button).PerformClick()
        End Using
        Assert.Equal(0, DatenbankFixture.Zahl("SELECT count(*) FROM tbl_User_User_Erlaubte_Rechte WHERE User_ID = @p0", userId))
        Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM tbl_User_User_Verweigerte_Rechte WHERE User_ID = @p0 AND Rechte_ID = @p1", userId, recht))
    End Sub

    <Fact>
    Public Sub Einstellung_WirdGespeichertUndGelesen()
        ' FormGridSettings' column limit goes to Kalender.ini, the last user name to tbl_Settings.
        Dim ini As String = CStr(Rufe("ModuleGlobal", "getAppPath")) & "Kalender.ini"
        Rufe("ModuleINI", "setSetting", ini, "Allgemein", "MaxKalenderSpalten", "20")
        Assert.Equal("20", CStr(Rufe("ModuleINI", "getSetting", ini, "Allgemein", "MaxKalenderSpalten")))

        Rufe("ModuleDatenbank", "DBSettings_Set", "User:LastUserName", "anna", "PLATZ1")
        Rufe("ModuleDatenbank", "DBSettings_Set", "User:LastUserName", "admin", "PLATZ2")
        Assert.Equal("anna", CStr(Rufe("ModuleDatenbank", "DBSettings_Get", "User:LastUserName", "PLATZ1")))
    End Sub

End Class
