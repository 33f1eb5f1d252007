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
End Class
