''' <summary>
''' Builds the archive. DBErzeugen creates an empty, numbered .mdb file under the ARCHIV folder of
''' the database path, and DBInitTabellen lays out its tables from TabDefs.xml. The DBUebernehme
''' functions then copy groups, categories, resources and appointments into it. Each copy routine
''' reads while switched to the source database and writes after DBSwitchToArchiv, so every call
''' changes which connection is active. DBUebernehmeTermine also deletes the archived appointments
''' from the source afterwards.
''' </summary>
Module ModuleDBErzeugen

    Const ARCHIVPFAD As String = "ARCHIV\"
    Const ARCHIVNAME As String = "DBARCHIV"
    Const DBENDUNG As String = ".mdb"

    Const SQLDATEI As String = "SQLCreateTabs.ini"
    Const SECTION_SQL As String = "SQL-Statements"
    Const KEY_ANZAHL As String = "Anzahl"
    Const KEY_Eintrag As String = "Statement"

    Public Function DBErzeugen() As String
        Dim dbe As New DAO.DBEngine
        Dim nr As Int32 = 1
        Dim pfad As String
        Dim ws As DAO.Workspace
        Dim db As DAO.Database


        ' Only an IOException from creating the folder is reported, and the empty string returned
        ' then means no archive file was created.
        pfad = gibDatenbankpfad() & ARCHIVPFAD
        If Not System.IO.Directory.Exists(pfad) Then
            Try
                System.IO.Directory.CreateDirectory(pfad)
            Catch io As System.IO.IOException
                MessageBox.Show(io.Message, "Fehler in DBErzeugen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return ""
            End Try
        End If

        ' Picks the first unused number, padded to three digits. If DBARCHIV001.mdb and
        ' DBARCHIV002.mdb exist, the loop stops at nr 3; from 1000 on, Format yields four digits.
        pfad = pfad & ARCHIVNAME & Format(nr, "000") & DBENDUNG
        While System.IO.File.Exists(pfad)
            nr = nr + 1
            pfad = gibDatenbankpfad() & ARCHIVPFAD & ARCHIVNAME & Format(nr, "000") & DBENDUNG
        End While


        ' The file is created through the first DAO workspace and closed at once, so no DAO handle
        ' stays open and only the path is returned.
        ws = dbe.Workspaces(0)

        db = ws.CreateDatabase(pfad, ";LANGID=0x0409;CP=1252;COUNTRY=0")
        db.Close()
        Return pfad

    End Function

    ''' <summary>
    ''' Erzeugt die Tabellen in der übergebenen Datenbank
    ''' </summary>
    Public Function DBInitTabellen(ByVal DBArchivName As String) As Boolean
        Dim dbc As DBCheck

        ' Hands the table definitions in the application folder and the current provider to
        ' DBCheck for the given archive file; the result is True whatever checkAndUpdate does.
        dbc = New DBCheck(getAppPath() & "TabDefs.xml", gibDatenbankprovider(), DBArchivName)
        dbc.checkAndUpdate(False)
        dbc.dispose()


        Return True
    End Function


    Public Function DBUebernehmeGruppen() As Boolean
        Dim Gruppen As ArrayList

        ' All groups are read from the source before switching, so the insert loop only writes to
        ' the archive.
        DBSwitchToSource()
        Gruppen = DBGetAlleGruppen()
        DBSwitchToArchiv()
        For i As Integer = 0 To Gruppen.Count - 1
            DBInsertGruppe(CType(Gruppen(i), ClassGruppe))
        Next
        Return True
    End Function

    Public Function DBUebernehmeKategorien() As Boolean
        Dim Kategorien As String()

        DBSwitchToSource()
        Kategorien = DBGetAlleKategorienKomplett()

        DBSwitchToArchiv()
        For i As Integer = LBound(Kategorien) To UBound(Kategorien)
            DBInsertKategorie(Kategorien(i))
        Next
        Return True

    End Function

    Public Function DBUebernehmeRessourcen() As Boolean
        DBSwitchToSource()
        initRessourcen()
        DBSwitchToArchiv()
        ' initRessourcen fills the module cache from the source, and the loop then reads that
        ' cached list while the archive connection is active.
        For i As Integer = 0 To getAlleRessourcen().Count - 1
            DBInsertRessource(getAlleRessourcen.Item(i))
        Next

        Return True
    End Function

    ''' <summary>
    ''' Fügt alle Termine zwischen DatumVon und DatumBis in die Archivdatenbank ein.
    ''' Anschließend werden die Termine in der aktuellen Datenbank gelöscht.
    ''' </summary>
    ''' <remarks>Darf nur aufgerufen werden, wenn alle Termine im Bereich abgeschlossen sind</remarks>
    Public Function DBUebernehmeTermine(ByVal datumVon As Date, ByVal datumBis As Date) As Boolean
        Dim Termine As ClassTerminCollection
        Dim alteID As Int32

        Dim curTermin As ClassTermin

        Cursor.Current = Cursors.WaitCursor

        DBSwitchToSource()
        Termine = DBGetTermineZuDatumsintervall(datumVon, datumBis)
        DBSwitchToArchiv()
        'Übernehmen der neuen Termine
        For i As Integer = 0 To Termine.Count - 1
            curTermin = Termine(i)
            alteID = curTermin.getID
            ' Each appointment is passed to DBSetTermin with ID 0 and gets its source ID back
            ' afterwards, so the same object carries that ID again when DBDeleteTermin runs on it
            ' below.
            curTermin.setID(0)
            ' A failed write returns at once, leaving the archive connection active and nothing
            ' deleted from the source.
            If Not DBSetTermin(curTermin) Then
                Return False
            End If
            curTermin.setID(alteID)
        Next

        DBSwitchToSource()

        'Löschen der alten Termine
        For i As Integer = Termine.Count - 1 To 0 Step -1
            curTermin = Termine(i)
            ' Appointments ending after datumBis are archived but kept in the source and only
            ' logged. With datumBis on the 31st and an end on the 2nd of the next month, DateDiff
            ' is -2.
            If DateDiff(DateInterval.Day, curTermin.getDatumBis.Date, datumBis) < 0 Then
                Log("Überlappender Termin: " & curTermin.getEintragListeKurz)
            Else
                If Not DBDeleteTermin(curTermin) Then
                    Return False
                End If
            End If
        Next
        Cursor.Current = Cursors.Default
        Return True
    End Function

End Module
