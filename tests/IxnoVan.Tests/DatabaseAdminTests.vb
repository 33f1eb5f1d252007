Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' Database administration and licence: MySQL backup and restore (Form_MySQLAdmin with the MySQL
''' server folder's scripts from stubs/MySQL Server), the automatic backup of IxnoVan.exe /BACKUP,
''' the database switch (Form_SelectDatabase), the archive list and a refused licence activation.
''' </summary>
<Collection("Datenbank")>
Public Class DatabaseAdminTests

    Private Const Alle As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Function Rufe(ByVal modul As String, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Return DatenbankFixture.Rufe(modul, methode, args)
    End Function

    ' Controls and handlers of the forms are Friend or Private.
    Private Shared Function Feld(ByVal form As Object, ByVal name As String) As Object
        Return form.GetType().GetProperty(name, Alle).GetValue(form)
    End Function

    Private Shared Sub Aufruf(ByVal form As Object, ByVal name As String, ByVal ParamArray args() As Object)
        form.GetType().GetMethod(name, Alle).Invoke(form, args)
    End Sub

    ''' <summary>The program's settings with the DB folder holding "MySQL Server" (here stubs/).</summary>
    Private Shared Function Einstellungen() As IxnoVan.Class_Settings
        Dim feldInfo As FieldInfo = GetType(IxnoVan.ClassUser).Assembly.GetType("IxnoVan.ModuleGlobal").GetField("MySettings")
        If feldInfo.GetValue(Nothing) Is Nothing Then feldInfo.SetValue(Nothing, New IxnoVan.Class_Settings)
        Dim ordner As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(ordner.FullName, "stubs", "MySQL Server"))
            ordner = ordner.Parent
        Loop
        Dim settings As IxnoVan.Class_Settings = CType(feldInfo.GetValue(Nothing), IxnoVan.Class_Settings)
        settings.DBFolder = Path.Combine(ordner.FullName, "stubs")
        Return settings
    End Function

    <Fact>
    Public Sub MySQL_BackupUndRestore()
        Einstellungen()
        Dim datei As String = Path.Combine(Path.GetTempPath(), "ixnovan_" & Guid.NewGuid().ToString("N") & ".sql")
        Using admin As New IxnoVan.Form_MySQLAdmin
            admin.InitForm()
            CType(Feld(admin, "txt_BackupFileManuell"), Windows.Forms.TextBox).Text = datei
            Aufruf(admin, "thr_backupManuell")
            Assert.Contains("CREATE TABLE `tbl_settings`", File.ReadAllText(datei))

            ' Restore puts the dumped state back: a row written after the backup is gone.
            DatenbankFixture.Zahl("INSERT INTO tbl_Settings (set_Name, set_value, set_station) VALUES ('NachBackup', 'x', ''); SELECT 0")
            CType(Feld(admin, "txt_RestoreFile"), Windows.Forms.TextBox).Text = datei
            Aufruf(admin, "thr_Import")
        End Using
        Assert.Equal(0, DatenbankFixture.Zahl("SELECT count(*) FROM tbl_Settings WHERE set_Name = 'NachBackup'"))
        Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM tbl_user_user_name WHERE UserName = 'admin'"))
        File.Delete(datei)
    End Sub

    <Fact>
    Public Sub MySQL_DienstOhneDienstlisteNichtGefunden()
        Einstellungen()
        Using admin As New IxnoVan.Form_MySQLAdmin
            admin.InitForm()
            Aufruf(admin, "Timer_checkService_Tick", admin, EventArgs.Empty)
            Assert.Equal("< nicht gefunden >", CType(Feld(admin, "lbl_Status"), Windows.Forms.Label).Text)
            ' The server folder is there (stubs/MySQL Server), so installing the service is offered.
            Assert.True(CType(Feld(admin, "btn_InstallService"), Windows.Forms.Control).Enabled)
            Assert.False(CType(Feld(admin, "btn_StartService"), Windows.Forms.Control).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AutoBackup_NurMitOrdnerUndDatei()
        Dim settings As IxnoVan.Class_Settings = Einstellungen()
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "ixnovan_bk_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        settings.MySQLAutoBackupFolder = ordner
        Try
            ' As IxnoVan.exe /BACKUP runs it: without a file name no dump is made.
            settings.MySQLAutoBackupFile = ""
            Using admin As New IxnoVan.Form_MySQLAdmin
                admin.StartAutoBackup(True)
            End Using
            Assert.Empty(Directory.GetFiles(ordner))

            settings.MySQLAutoBackupFile = "IxnoVan_Backup"
            Using admin As New IxnoVan.Form_MySQLAdmin
                admin.StartAutoBackup(True)
            End Using
            Assert.Contains("CREATE TABLE", File.ReadAllText(Directory.GetFiles(ordner, "IxnoVan_Backup_*.sql").Single()))
        Finally
            settings.MySQLAutoBackupFolder = ""
            settings.MySQLAutoBackupFile = ""
            Directory.Delete(ordner, True)
        End Try
    End Sub

    <Fact>
    Public Sub AutoBackup_MitSchraegstrichImDatum()
        Dim settings As IxnoVan.Class_Settings = Einstellungen()
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "ixnovan_bk_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Dim kultur As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        settings.MySQLAutoBackupFolder = ordner
        settings.MySQLAutoBackupFile = "IxnoVan_Backup"
        Try
            ' A station whose short date reads "12/17/2026" still gets its dump in the backup folder.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            Using admin As New IxnoVan.Form_MySQLAdmin
                admin.StartAutoBackup(True)
            End Using
            Assert.Contains("CREATE TABLE", File.ReadAllText(Directory.GetFiles(ordner, "IxnoVan_Backup_*.sql").Single()))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = kultur
            settings.MySQLAutoBackupFolder = ""
            settings.MySQLAutoBackupFile = ""
            Directory.Delete(ordner, True)
        End Try
    End Sub

    <Fact>
    Public Sub Datenbankwahl_SchreibtKalenderIni()
        Dim ini As String = DatenbankFixture.Rufe("ModuleGlobal", "getAppPath").ToString() & "Kalender.ini"
        Dim vorher As String = File.ReadAllText(ini)
        Try
            Using wahl As New IxnoVan.Form_SelectDatabase
                wahl.Restart = False
                CType(Feld(wahl, "rbtn_MySQL"), Windows.Forms.RadioButton).Checked = True
                CType(Feld(wahl, "txt_MySQL_Katalog"), Windows.Forms.TextBox).Text = "ixnovan_anderer"
                Aufruf(wahl, "btn_Save_Click", wahl, EventArgs.Empty)
                ' An edited field asks for the restart the calendar then performs.
                Assert.True(wahl.Restart)
                Assert.Equal(Windows.Forms.DialogResult.OK, wahl.DialogResult)
            End Using
            Assert.Equal("MYSQL", CStr(Rufe("ModuleINI", "getDBSetting", ini, "Datenbank/Typ")))
            Assert.Equal("ixnovan_anderer", CStr(Rufe("ModuleINI", "getDBSetting", ini, "Datenbank/MYSQL/Database")))
        Finally
            File.WriteAllText(ini, vorher)
        End Try
    End Sub

    <Fact>
    Public Sub ArchivListe_ZeigtArchiveMitDatei()
        Assert.True(CBool(Rufe("ModuleDatenbank", "DBStart", False, "")))
        DatenbankFixture.Zahl("INSERT INTO Tbl_Archivierung (datumVon, datumBis, dateiname, archivierungsdatum) " &
             "VALUES ('2020-01-01', '2020-12-31', 'DBARCHIV001.mdb', '2021-01-05'); SELECT 0")
        Using dlg As New IxnoVan.Form_SelectArchivDB
            Aufruf(dlg, "Form_SelectArchivDB_Load", dlg, EventArgs.Empty)
            Dim liste As Windows.Forms.ListView = CType(Feld(dlg, "lv_Archive"), Windows.Forms.ListView)
            Dim eintrag As Windows.Forms.ListViewItem = liste.Items.Cast(Of Windows.Forms.ListViewItem).Last()
            Assert.StartsWith("Archiv: ", eintrag.Text)
            Assert.Contains("Termine: 01.01.2020 - 31.12.2020", eintrag.Text)
            Assert.Equal("DBARCHIV001.mdb", CStr(eintrag.Tag))
        End Using
    End Sub

    <Fact>
    Public Sub Lizenz_AbgelehnteFreischaltungBleibtDemo()
        ' The activation dialog's steps (frm_LicenceGenerator2008.LizenzEintragen): write the licence
        ' with the server's answer, then check it. The licence server refuses, so no licence holds.
        Dim modul As Type = GetType(SolvaNex.FormTools).Assembly.GetType("SolvaNex.Modul_ApplicationProcess", True)
        Dim lizenz As Object = Activator.CreateInstance(modul.GetNestedType("Licence"))
        For Each wert As String() In New String()() {New String() {"application", "IxnoVan"}, New String() {"name", "Dr. Test"},
                                                     New String() {"zip", "12345"}, New String() {"city", "Berlin"},
                                                     New String() {"Email", "test@praxis.example"}}
            lizenz.GetType().GetField(wert(0)).SetValue(lizenz, wert(1))
        Next
        Dim ordner As String = Path.Combine(Path.GetTempPath(), "ixnovan_lic_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Dim argumente() As Object = {lizenz, "ABCD-1234", True, ordner, "02FC00000001", Nothing}
        Assert.True(CBool(modul.GetMethod("SetLicence").Invoke(Nothing, argumente)))
        Dim geprueft() As Object = {Activator.CreateInstance(modul.GetNestedType("Licence")), ordner, "02FC00000001"}
        Assert.False(CBool(modul.GetMethod("CheckLicence").Invoke(Nothing, geprueft)))
        Directory.Delete(ordner, True)
    End Sub
    <Fact>
    Public Sub RundeEcken_GriffZiehtBreiteUndHoeheMit()
        Using dialog As New Windows.Forms.Form With {.StartPosition = Windows.Forms.FormStartPosition.Manual,
                                                     .Location = New Drawing.Point(50, 50), .Size = New Drawing.Size(400, 300)}
            Dim stil As New IxnoVan.Class_FormStyle_RoundCorner(dialog, "Test", True, True, False, False)
            dialog.Show()
            Windows.Forms.Application.DoEvents()
            ' The grip was pressed at its top left corner; the cursor now stands 480/330 px from the
            ' dialog's origin. The grip's worker sets the size, as on each mouse move.
            stil.GetType().GetField("MousePos", Alle).SetValue(stil, New Drawing.Point(0, 0))
            Windows.Forms.Cursor.Position = New Drawing.Point(dialog.Left + 480, dialog.Top + 330)
            Dim worker As New Threading.Thread(Sub() Aufruf(stil, "thr_Panel_ChangeSize_MouseMove"))
            worker.Start()
            Do Until worker.Join(10)
                Windows.Forms.Application.DoEvents()
            Loop
            Windows.Forms.Application.DoEvents()
            Assert.Equal(New Drawing.Size(500, 350), dialog.Size)
            Assert.Equal(500, CType(dialog.Controls("Panel_Head"), Windows.Forms.Panel).Width)
        End Using
    End Sub
End Class
