Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class ToolsTests

    Private Shared Function NeuerOrdner() As String
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "toolstests_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Return ordner
    End Function

    <Fact>
    Public Sub ModINI_WritesAndReadsThroughTheKernel32StandIn()
        Dim datei As String = Path.Combine(NeuerOrdner(), "Settings.ini")
        UpdateFromServer.ModINI.IniWriteString("Main", "Pfad", "C:\Praxis", datei)
        UpdateFromServer.ModINI.IniWriteString("Ansicht", "Breite", "120", datei)
        UpdateFromServer.ModINI.IniWriteString("Main", "Pfad", "D:\Praxis", datei)
        Assert.Equal("D:\Praxis", UpdateFromServer.ModINI.IniReadString("main", "PFAD", datei))
        Assert.Equal("120", UpdateFromServer.ModINI.IniReadString("Ansicht", "Breite", datei))
        Assert.Equal("", UpdateFromServer.ModINI.IniReadString("Main", "Fehlt", datei))
        Assert.Equal("", UpdateFromServer.ModINI.IniReadString("Main", "Pfad", Path.Combine(datei, "fehlt.ini")))
    End Sub

    ' en-US: the short date holds slashes and the short time AM/PM, which a backup name must not carry.
    <Theory>
    <InlineData("de-DE")>
    <InlineData("en-US")>
    Public Sub DBReorganisation_BacksUpAndCompactsTheDatabase(ByVal kultur As String)
        Dim ordner As String = NeuerOrdner()
        Dim inhalt As Byte() = {1, 2, 3, 4, 5}
        File.WriteAllBytes(Path.Combine(ordner, "praxis.mdb"), inhalt)
        Dim vorher As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(kultur)
        ' A failing run shows its error box; it is answered so that the test ends.
        Dim antworter As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler antworter.Tick, Sub()
                                       For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().ToList()
                                           If f.Modal Then f.DialogResult = System.Windows.Forms.DialogResult.OK
                                       Next
                                   End Sub
        antworter.Start()
        Try
            Dim form As New DBReorganisation.FormStart()
            Dim felder As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            GetType(DBReorganisation.FormStart).GetField("DB_Pfad", felder).SetValue(form, ordner)
            GetType(DBReorganisation.FormStart).GetField("DB_Datei", felder).SetValue(form, "praxis.mdb")
            form.CheckBox_Sicherung.Checked = True

            Dim ok As Boolean = CBool(GetType(DBReorganisation.FormStart).GetMethod("DBReorg", felder).Invoke(form, Nothing))

            Assert.True(ok)
            Assert.Equal(inhalt, File.ReadAllBytes(Path.Combine(ordner, "praxis.mdb")))
            Assert.False(File.Exists(Path.Combine(ordner, "ReorgTemp.mdb")))
            Dim sicherungen As String() = Directory.GetFiles(ordner, "Sicherung*.mdb")
            Assert.Single(sicherungen)
            Assert.Equal(inhalt, File.ReadAllBytes(sicherungen(0)))
        Finally
            antworter.Dispose()
            Threading.Thread.CurrentThread.CurrentCulture = vorher
        End Try
    End Sub

    <Fact>
    Public Sub UpdateFromServer_CopiesTheFilesListedForTheServerVersion()
        Dim server As String = NeuerOrdner()
        Dim bin As String = Path.Combine(server, "bin")
        Directory.CreateDirectory(Path.Combine(bin, "Vorlagen"))
        File.Copy(GetType(UpdateFromServer.UpdateFromServer).Assembly.Location, Path.Combine(bin, "IxnoVan.exe"))
        File.WriteAllText(Path.Combine(bin, "Vorlagen", "brief.txt"), "Brief")
        File.WriteAllText(Path.Combine(bin, "nicht_gelistet.txt"), "x")
        UpdateFromServer.ModINI.IniWriteString("Main", "V1.0.0.0", "Vorlagen\brief.txt", Path.Combine(bin, "FilesToCopy.ini"))

        Dim schluessel = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Praxis-Projekt\IxnoVan")
        Dim vorher As Object = schluessel.GetValue("ServerUNC")
        schluessel.SetValue("ServerUNC", server)
        Dim ziel As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "Vorlagen")
        Try
            Dim form As New UpdateFromServer.UpdateFromServer()
            form.cbx_StartKalender.Checked = False
            form.Show()
            Assert.Equal("Vorlagen\brief.txt", form.DataGridView.Rows(0).Cells(0).Value)
            GetType(UpdateFromServer.UpdateFromServer).GetMethod("CopyFiles", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, Nothing)
            Assert.Equal("complete", form.DataGridView.Rows(0).Cells(1).Value)
            Assert.Equal("Brief", File.ReadAllText(Path.Combine(ziel, "brief.txt")))
            Assert.False(File.Exists(Path.Combine(System.Windows.Forms.Application.StartupPath, "nicht_gelistet.txt")))
            form.Close()
        Finally
            If vorher Is Nothing Then schluessel.DeleteValue("ServerUNC", False) Else schluessel.SetValue("ServerUNC", vorher)
            If Directory.Exists(ziel) Then Directory.Delete(ziel, True)
        End Try
    End Sub

End Class
