''' <summary>
''' The form edits the database connection settings kept in Kalender.ini, either for an Access file
''' opened through OLEDB or for a MySQL server. On load it checks the radio button matching
''' gibDatenbanktyp and fills every field from the stored keys, using defaults for blank ones. Any
''' edit sets Restart and shows lbl_Neustart, but the Shown handler clears both again, so the values
''' filled in during Load do not count as user changes. Saving writes the keys for the chosen type,
''' flags DBchanged when the Access path differs from the stored one, and offers to create a missing
''' Access file through ADOX. The public fields stay readable by the caller after the form closes.
''' </summary>
Public Class Form_SelectDatabase
    ' Diese Form kann sowohl zur Konfiguration einer OLEDB Datenbank als auch einer 
    ' MySQL Datenbank verwendet werden.

    Public DBPfad As String = ""
    ''' <summary>
    ''' DBPfad and DBName are only filled when saving with the Access option; for MySQL they keep
    ''' their previous values.
    ''' </summary>
    Public DBName As String = ""
    ''' <summary>
    ''' Only ever set to True here, so once a changed Access path is saved it stays True for this
    ''' form instance.
    ''' </summary>
    Public DBchanged As Boolean = False
    Public Restart As Boolean = False
    Dim MyStyle As Class_FormStyle

    ''' <summary>
    ''' Shares one handler across all inputs, so even switching the radio button back to its
    ''' original choice still requests a restart.
    ''' </summary>
    Private Sub AenderungenErkannt() Handles txt_DBDatei.TextChanged, rbtn_AccessDB.CheckedChanged, rbtn_MySQL.CheckedChanged, txt_MySQL_Host.TextChanged, txt_MySQL_Katalog.TextChanged, txt_MySQL_Pass.TextChanged, txt_MySQL_User.TextChanged, txt_MySQL_Port.TextChanged
        Restart = True
        lbl_Neustart.Visible = True
    End Sub

    Private Sub Form_SelectAccessDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        MyStyle = New Class_FormStyle(Me, "Datenbank wählen")

        ' The comparison is exact and case-sensitive, so any other returned value leaves both
        ' radio buttons as they were.
        Dim aktuellerDBTyp As String = gibDatenbanktyp()

        If aktuellerDBTyp = "MYSQL" Then
            rbtn_MySQL.Checked = True
        ElseIf aktuellerDBTyp = "OLEDB" Then
            rbtn_AccessDB.Checked = True
        ElseIf aktuellerDBTyp = "POSTGRESQL" Then
        End If
        ' Runs after the radio button is set, so both the radio and text box change events fire
        ' during Load; Shown resets their effect afterwards.
        initForm()
    End Sub

    Private Sub Form_SelectDatabase_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Restart = False
        lbl_Neustart.Visible = False
    End Sub

    Private Sub initForm()
        Try
            ' Joins folder and file name with a backslash, so two empty keys give exactly "\",
            ' which the next line treats like an empty path.
            txt_DBDatei.Text = getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/OLEDB/Datasource") & "\" & getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/OLEDB/Database")
            If txt_DBDatei.Text = "" OrElse txt_DBDatei.Text = "\" Then
                txt_DBDatei.Text = System.Windows.Forms.Application.StartupPath & "\Termine.mdb"
            End If
            txt_MySQL_Host.Text = getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/Datasource")
            txt_MySQL_Katalog.Text = getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/Database")
            txt_MySQL_Port.Text = getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/Port")
            txt_MySQL_User.Text = getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/User")
            txt_MySQL_Pass.Text = getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/Password")

            ' Each blank MySQL field gets a default independently, so a stored empty value is
            ' shown as the default and saved that way.
            If txt_MySQL_Host.Text = "" Then txt_MySQL_Host.Text = "localhost"
            If txt_MySQL_Katalog.Text = "" Then txt_MySQL_Katalog.Text = "PPKalender"
            If txt_MySQL_Port.Text = "" Then txt_MySQL_Port.Text = "3309"
            If txt_MySQL_User.Text = "" Then txt_MySQL_User.Text = "root"
            If txt_MySQL_Pass.Text = "" Then txt_MySQL_Pass.Text = "root"

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_SelectFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectFile.Click
        Dim myFile As New System.Windows.Forms.OpenFileDialog
        myFile.Filter = "Access-Datenbank (*.mdb)|*.mdb"
        myFile.AddExtension = True
        ' Allowing a nonexistent file name lets the user pick a new file, which saving then offers
        ' to create.
        myFile.CheckFileExists = False
        If myFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txt_DBDatei.Text = myFile.FileName
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        If rbtn_AccessDB.Checked = True Then
            Try
                ' Splits at the last backslash, so "C:\Praxis\Termine.mdb" gives DBPfad
                ' "C:\Praxis" and DBName "Termine.mdb". Without a backslash, LastIndexOf returns
                ' -1, Substring throws, and the user is asked for a full path.
                DBPfad = txt_DBDatei.Text.Substring(0, txt_DBDatei.Text.LastIndexOf("\"))
                DBName = txt_DBDatei.Text.Substring(txt_DBDatei.Text.LastIndexOf("\") + 1)
            Catch ex As Exception
                DBPfad = ""
                DBName = ""
                System.Windows.Forms.MessageBox.Show("Bitte geben Sie den vollständigen Pfad zur Datenbankdatei an.", "Datenbank wählen", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Exit Sub
            End Try

            ' Rebuilt the same way as in initForm. For example, a stored "C:\Daten" and
            ' "Termine.mdb" equal a text box holding "C:\Daten\Termine.mdb", so DBchanged is not
            ' set.
            Dim curruntDB As String = getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/OLEDB/Datasource") & "\" & getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/OLEDB/Database")

            If curruntDB <> txt_DBDatei.Text Then
                DBchanged = True
            End If

            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/Typ", "OLEDB")
            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/OLEDB/Provider", "Microsoft.Jet.OLEDB.4.0")
            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/OLEDB/Datasource", DBPfad)
            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/OLEDB/Database", DBName)

            ' Reads back the keys just written, so the existence check uses the path as stored
            ' rather than the raw text box.
            Dim neueDB As String = getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/OLEDB/Datasource") & "\" & getDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/OLEDB/Database")

            If System.IO.File.Exists(neueDB) = False Then
                If System.Windows.Forms.MessageBox.Show("Die Datenbank existiert nicht. Soll eine neue Datei angelegt werden?", "Datenbank nicht gefunden...", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                    ' Kalenderdatenbank erzeugen
                    Dim MeineCatalog As New ADOX.Catalog
                    ' Creates only an empty Jet database file; no tables are created here.
                    MeineCatalog.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & neueDB)
                    If System.Runtime.InteropServices.Marshal.IsComObject(MeineCatalog) Then
                        ' Releases the connection's COM reference before the catalog's own,
                        ' instead of waiting for garbage collection.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MeineCatalog.ActiveConnection)
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(MeineCatalog)
                    End If
                End If
            End If
        End If

        ' If neither radio button is checked, no setting is written, yet the form still closes
        ' with OK.
        If rbtn_MySQL.Checked = True Then
            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/Typ", "MYSQL")
            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/Datasource", txt_MySQL_Host.Text)
            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/Database", txt_MySQL_Katalog.Text)
            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/Port", txt_MySQL_Port.Text)
            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/User", txt_MySQL_User.Text)
            setDBSetting((getAppPath() & "Kalender.ini"), "Datenbank/MYSQL/Password", txt_MySQL_Pass.Text)
        End If

        ' OK is returned even when the user declined to create the missing file.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Closes without writing anything, but Restart may already be True from edits, so callers
        ' should check DialogResult first.
        Me.Close()
    End Sub

    Private Sub btn_StartMYSQLPPK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StartMYSQLPPK.Click
        Dim myMySQLAdmin As Form_MySQLAdmin
        myMySQLAdmin = New Form_MySQLAdmin
        ' Modal. The text boxes of this form are not reloaded after the admin form closes.
        myMySQLAdmin.ShowDialog()
    End Sub

End Class
