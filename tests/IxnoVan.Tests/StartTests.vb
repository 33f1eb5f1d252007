Imports System.IO
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports Xunit

''' <summary>
''' The calendar's database for the tests: ixnovan_test on this machine's MariaDB (user from
''' IXNOVAN_TEST_DB_USER/_PASS, else ixnovan/ixnovan), built afresh by the program's own DBCheck from
''' TabDefs.xml, with Kalender.ini, TabDefs.xml and Rechte.list in the program folder (getAppPath).
''' </summary>
Public Class DatenbankFixture
    Implements IDisposable

    Public Const Server As String = "127.0.0.1;CommandInterceptors=MariaDBCompat.ShowCollation,MariaDBCompat"
    Public Shared ReadOnly User As String = Umgebung("IXNOVAN_TEST_DB_USER", "ixnovan")
    Public Shared ReadOnly Pass As String = Umgebung("IXNOVAN_TEST_DB_PASS", "ixnovan")
    Public ReadOnly AppPath As String = CStr(Rufe("ModuleGlobal", "getAppPath"))
    Private ReadOnly Dateien() As String = {"Kalender.ini", "TabDefs.xml", "Rechte.list"}
    ' The program's art that the calendar's forms load from the program folder; what is copied there is removed again.
    Private ReadOnly Kunst As New List(Of String)

    Public Shared Function Umgebung(ByVal name As String, ByVal vorgabe As String) As String
        Dim wert As String = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(wert), vorgabe, wert)
    End Function

    Private Const Alle As Reflection.BindingFlags = Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static

    ' ModuleGlobal, ModuleINI and ModuleDatenbank are Friend, so they are called through reflection:
    ' a method of a module (named) or of an object, also a private one; overloads are told apart by
    ' their number of arguments, and among those the one taking the first argument's own type wins.
    Public Shared Function Rufe(ByVal ziel As Object, ByVal methode As String, ByVal ParamArray args() As Object) As Object
        Dim t As Type = If(TypeOf ziel Is String, GetType(IxnoVan.ClassUser).Assembly.GetType("IxnoVan." & CStr(ziel), True), ziel.GetType)
        Dim passend As Reflection.MethodInfo = Nothing
        For Each m As Reflection.MethodInfo In t.GetMethods(Alle)
            If m.Name <> methode OrElse m.GetParameters.Length <> args.Length Then Continue For
            If passend Is Nothing OrElse (args.Length > 0 AndAlso args(0) IsNot Nothing AndAlso m.GetParameters(0).ParameterType Is args(0).GetType) Then passend = m
        Next
        If passend Is Nothing Then Throw New MissingMethodException(t.Name, methode)
        Return passend.Invoke(If(TypeOf ziel Is String, Nothing, ziel), args)
    End Function

    ''' <summary>A control or field of a form (the designer's controls are Friend).</summary>
    Public Shared Function Teil(ByVal form As Object, ByVal name As String) As Object
        Dim p As Reflection.PropertyInfo = form.GetType.GetProperty(name, Alle)
        If p IsNot Nothing Then Return p.GetValue(form, Nothing)
        Return form.GetType.GetField(name, Alle).GetValue(form)
    End Function

    ' A number from the test database; @p0, @p1, ... take the values.
    Public Shared Function Zahl(ByVal sql As String, ByVal ParamArray werte() As Object) As Integer
        Using con As MySqlConnection = Verbindung()
            con.ChangeDatabase("ixnovan_test")
            Using cmd As New MySqlCommand(sql, con)
                For i As Integer = 0 To werte.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, werte(i))
                Next
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>Runs aktion and closes each modal box it shows; gives back their titles.</summary>
    Public Shared Function Meldungen(ByVal aktion As Action) As List(Of String)
        Dim titel As New List(Of String)
        Using uhr As New Timer With {.Interval = 200}
            AddHandler uhr.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                         If f.Modal Then titel.Add(f.Text) : f.Close()
                                     Next
                                 End Sub
            uhr.Start()
            aktion()
        End Using
        Return titel
    End Function

    Public Shared Function Verbindung() As MySqlConnection
        Dim con As New MySqlConnection("server=" & Server & ";port=3306;user id=" & User & ";password=" & Pass)
        con.Open()
        Return con
    End Function

    Public Sub New()
        Using con As MySqlConnection = Verbindung()
            Call New MySqlCommand("DROP DATABASE IF EXISTS ixnovan_test", con).ExecuteNonQuery()
            Call New MySqlCommand("CREATE DATABASE ixnovan_test", con).ExecuteNonQuery()
        End Using
        For Each datei As String In {"TabDefs.xml", "Rechte.list"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, datei), AppPath & datei, True)
        Next
        For Each name As String In {"haken.jpg", "PPlogo.jpg", "Styles"}
            Dim quelle As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), ziel As String = AppPath & name
            If File.Exists(ziel) OrElse Directory.Exists(ziel) Then Continue For
            Kunst.Add(ziel)
            If File.Exists(quelle) Then
                File.Copy(quelle, ziel)
            Else
                Directory.CreateDirectory(ziel)
                For Each datei As String In Directory.GetFiles(quelle)
                    File.Copy(datei, Path.Combine(ziel, Path.GetFileName(datei)))
                Next
            End If
        Next
        Dim werte(,) As String = {{"Datenbank/Typ", "MYSQL"}, {"Datenbank/MYSQL/Datasource", Server},
                                  {"Datenbank/MYSQL/Port", "3306"}, {"Datenbank/MYSQL/Database", "ixnovan_test"},
                                  {"Datenbank/MYSQL/User", User}, {"Datenbank/MYSQL/Password", Pass}}
        For i As Integer = 0 To werte.GetLength(0) - 1
            Rufe("ModuleINI", "setDBSetting", AppPath & "Kalender.ini", werte(i, 0), werte(i, 1))
        Next
        Dim check As New IxnoVan.DBCheck(AppPath & "TabDefs.xml", Server, "ixnovan_test", "", User, Pass, "3306")
        check.checkAndUpdate(True)
        check.dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each datei As String In Dateien
            File.Delete(AppPath & datei)
        Next
        For Each pfad As String In Kunst
            If File.Exists(pfad) Then File.Delete(pfad) Else Directory.Delete(pfad, True)
        Next
    End Sub
End Class

<CollectionDefinition("Datenbank")>
Public Class DatenbankCollection
    Implements ICollectionFixture(Of DatenbankFixture)
End Class

''' <summary>
''' The start's database part, as FormKalenderV2_Shown runs it: the DB wizard, the schema from TabDefs.xml
''' (fixture), DBStart, the rights list, the first user's login.
''' </summary>
<Collection("Datenbank")>
Public Class StartTests

    <Fact>
    Public Sub DBCheck_BuildsTheSchemaAndTheFirstUser()
        Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM tbl_user_user_name WHERE UserName = 'admin'"))
        Assert.Equal(1, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Kategorien WHERE kategorie_id = 1"))
        Assert.Equal(0, DatenbankFixture.Zahl("SELECT count(*) FROM Tbl_Termine"))
    End Sub

    <Fact>
    Public Sub DBStart_RightsListAndLogin()
        Assert.True(CBool(DatenbankFixture.Rufe("ModuleDatenbank", "DBStart", False, "")))
        DatenbankFixture.Rufe("ModuleDatenbank", "DBUser_CheckSettings")
        Dim rechte As Integer = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Rechte.list")).Length
        Assert.Equal(rechte, DatenbankFixture.Zahl("SELECT count(*) FROM tbl_user_rechte"))

        Dim benutzer As New IxnoVan.ClassUser
        Assert.False(benutzer.Anmelden("admin", "falsch"))
        Assert.True(benutzer.Anmelden("admin", "admin"))
        Assert.True(benutzer.IstBerechtigt("Termine erstellen"))
    End Sub

    <Fact>
    Public Sub DBWizard_ManualPathsTypeHoldsInTheSameStart()
        Dim ini As String = DatenbankFixture.Rufe("ModuleGlobal", "getAppPath").ToString() & "Kalender.ini"
        Dim vorher As String = File.ReadAllText(ini)
        ' As on a first start: the type read so far is the "n.a." the manual path writes.
        DatenbankFixture.Rufe("ModuleINI", "setDBSetting", ini, "Datenbank/Typ", "n.a.")
        DatenbankFixture.Rufe("ModuleDatenbank", "refreshDatenbanktyp")
        ' The manual path opens Form_SelectDatabase modally; there MySQL is chosen and saved.
        Dim speichern As New Timer With {.Interval = 200}
        AddHandler speichern.Tick, Sub()
                                       For Each wahl As IxnoVan.Form_SelectDatabase In Application.OpenForms.OfType(Of IxnoVan.Form_SelectDatabase)().ToList()
                                           speichern.Stop()
                                           CType(wahl.Controls.Find("rbtn_MySQL", True)(0), RadioButton).Checked = True
                                           CType(wahl.Controls.Find("btn_Save", True)(0), Button).PerformClick()
                                       Next
                                   End Sub
        Try
            Using wizard As New IxnoVan.Form_DBWizard
                wizard.Show()
                CType(wizard.Controls.Find("rbtn_manuell", True)(0), RadioButton).Checked = True
                speichern.Start()
                CType(wizard.Controls.Find("btn_weiter", True)(0), Button).PerformClick()
            End Using
            ' FormKalenderV2's DatenbankStarten goes on with this type.
            Assert.Equal("MYSQL", DatenbankFixture.Rufe("ModuleDatenbank", "gibDatenbanktyp"))
        Finally
            speichern.Dispose()
            File.WriteAllText(ini, vorher)
            DatenbankFixture.Rufe("ModuleDatenbank", "refreshDatenbanktyp")
        End Try
    End Sub

    <Fact>
    Public Sub DBWizard_ManualPathWithoutSavedChoiceDoesNotFinish()
        Dim ini As String = DatenbankFixture.Rufe("ModuleGlobal", "getAppPath").ToString() & "Kalender.ini"
        Dim vorher As String = File.ReadAllText(ini)
        ' The manual path opens Form_SelectDatabase modally; the user closes it without saving.
        Dim schliessen As New Timer With {.Interval = 200}
        AddHandler schliessen.Tick, Sub()
                                        For Each wahl As IxnoVan.Form_SelectDatabase In Application.OpenForms.OfType(Of IxnoVan.Form_SelectDatabase)().ToList()
                                            schliessen.Stop()
                                            wahl.Close()
                                        Next
                                    End Sub
        Try
            Using wizard As New IxnoVan.Form_DBWizard
                wizard.Show()
                CType(wizard.Controls.Find("rbtn_manuell", True)(0), RadioButton).Checked = True
                schliessen.Start()
                Dim weiter As Button = CType(wizard.Controls.Find("btn_weiter", True)(0), Button)
                weiter.PerformClick()
                ' Kalender.ini still holds the "n.a." type, so the wizard must not finish with ok.
                Assert.False(weiter.Enabled)
                weiter.PerformClick()
                weiter.PerformClick()
                Assert.False(wizard.ok)
            End Using
        Finally
            schliessen.Dispose()
            File.WriteAllText(ini, vorher)
            DatenbankFixture.Rufe("ModuleDatenbank", "refreshDatenbanktyp")
        End Try
    End Sub

End Class
