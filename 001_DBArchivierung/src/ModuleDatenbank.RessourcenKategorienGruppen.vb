' Deletes, inserts and updates resources, categories and groups over the shared connection
' globaleConnection, building MySQL or OleDb commands according to gibDatenbanktyp(). Each method
' creates its commands once and then often reuses one command for later statements by swapping its
' CommandText and keeping its parameters. Errors inside the Try blocks are shown in a MessageBox
' and not rethrown, so callers never learn whether a call worked. The category methods take one
' string whose first five characters carry the numeric category ID and whose rest is the name.
' Deleting a resource also removes its appointments through DBDeleteTermin, after the user
' confirms.
Option Explicit On 

Imports System.Windows.Forms
Imports System.Data.OleDb


Partial Module ModuleDatenbank


#Region " Delete Ressource"

    ''' <summary>
    ''' Removes a resource together with its appointment links, group memberships and parent links.
    ''' A primary resource that still has secondary resources under it is refused before anything
    ''' changes. Appointments are collected first and deleted only after the user confirms.
    ''' </summary>
    Public Sub DBDeleteRessource(ByVal delRes As ClassRessource)
        Dim command As System.Data.IDbCommand

        'Eine Ressource kann nur gelöscht werden, wenn sie in Termine NICHT als PrimaryRessource eingetragen ist
        'und NICHT mehr Kind ist von einer anderen Ressource, d.h. NICHT in TerminRessource oder
        'SecondaryPrimaryRessource eingetragen ist

        'alle Termine für die Ressource aus TerminePrimaryRessource laden
        'Termin löschen


        'FALL1: Ressource ist bei einem Termin die secondary Ressource
        'Checken, ob nach dem Löschen noch andere Ressourcen auf diesen Termin laufen


        'FALL2 Ressource ist bei einem Termin die primary RESSOURCE
        'hierzu wird der Termin gelöscht

        'Nachdem die Termine gelöscht wurden Ressource löschen und RessourcenZuordnung löschen

        Dim checkTerminAnzahlCommand As System.Data.IDbCommand
        Dim deleteTerminRessourceCommand As System.Data.IDbCommand

        ' IDs of appointments that list this resource in Tbl_TermineRessourcen. terminPrimaryIDs
        ' below holds those where it is the primary resource. Both lists are filled before
        ' anything is deleted.
        Dim itTerminID As System.Collections.ArrayList = New ArrayList()
        Dim terminPrimaryIDs As System.Collections.ArrayList = New ArrayList()
        Dim anzahlTermine As Integer
        Dim resID As Integer

        Dim sqlGetSecondary As String
        Dim sqlGetTermin As String
        Dim sqlGetPrimary As String
        Dim sqlCheckTerminAnzahl As String
        Dim sqlDeleteTerminRessource As String
        Dim sqlDeleteRessource As String
        Dim sqlDeleteGruppe As String
        Dim sqlDeleteSecondaryPrimary As String

        Dim reader As System.Data.IDataReader
        Dim rowCount As Integer
        Dim terminID As Integer

        Dim message As String
        Dim auswahl As DialogResult

        Dim i As Integer
        ' Link count of the appointment currently handled in the confirmation loop. It decides
        ' between removing one link and deleting the whole appointment.
        Dim terminRessourcen As Integer


        ' The fixed queries take resID directly. Only the count and the link delete use
        ' placeholders, because they run once per appointment with changing IDs.
        resID = delRes.getID()
        ' Als SecondaryRessource eingebunden!
        sqlGetSecondary = "SELECT * FROM Tbl_SecondaryPrimaryRessourcen WHERE primary_id = " & resID
        sqlGetTermin = "SELECT * FROM Tbl_TermineRessourcen WHERE ressource_id = " & resID
        sqlGetPrimary = "SELECT * FROM Tbl_TerminePrimaryRessourcen WHERE ressource_id = " & resID

        sqlCheckTerminAnzahl = "SELECT count(*) FROM Tbl_TermineRessourcen WHERE termin_id = @p_t_id"
        sqlDeleteTerminRessource = "DELETE FROM Tbl_TermineRessourcen WHERE ressource_id = @p_r_id AND termin_id = @p_t_id"
        sqlDeleteRessource = "DELETE FROM Tbl_Ressourcen WHERE ressource_id = " & resID
        sqlDeleteGruppe = "DELETE FROM Tbl_GruppenRessourcen WHERE ressource_id = " & resID
        sqlDeleteSecondaryPrimary = "DELETE FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id = " & resID


        Try

            ' Both branches build the same three commands with provider-specific classes. Any
            ' other database type leaves them Nothing, so the first Execute throws and control
            ' goes to the Catch.
            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    command = New MySql.Data.MySqlClient.MySqlCommand()
                    command.Connection = globaleConnection
                    ' This command runs the count query sqlCheckTerminAnzahl; its only parameter
                    ' takes the appointment ID.
                    checkTerminAnzahlCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlCheckTerminAnzahl)
                    checkTerminAnzahlCommand.Connection = globaleConnection
                    checkTerminAnzahlCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_t_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                    ' This command runs sqlDeleteTerminRessource, which removes one
                    ' resource-appointment link. Parameter 0 takes the resource ID and parameter 1 the
                    ' appointment ID, in placeholder order.
                    deleteTerminRessourceCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlDeleteTerminRessource)
                    deleteTerminRessourceCommand.Connection = globaleConnection
                    deleteTerminRessourceCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_r_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                    deleteTerminRessourceCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_t_id", MySql.Data.MySqlClient.MySqlDbType.Int32))

                Case DBTYP_OLEDB
                    command = New OleDbCommand()
                    command.Connection = globaleConnection
                    checkTerminAnzahlCommand = New OleDbCommand(sqlCheckTerminAnzahl)
                    checkTerminAnzahlCommand.Connection = globaleConnection
                    checkTerminAnzahlCommand.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
                    deleteTerminRessourceCommand = New OleDbCommand(sqlDeleteTerminRessource)
                    deleteTerminRessourceCommand.Connection = globaleConnection
                    deleteTerminRessourceCommand.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))
                    deleteTerminRessourceCommand.Parameters.Add(New OleDbParameter("@p_t_id", OleDbType.Integer))
            End Select

            'Termine als SecondaryRessource eingebunden checken
            'darf nur 0 sein!

            If delRes.isPrimary() Then
                ' This check runs only for primary resources. It counts the rows of
                ' Tbl_SecondaryPrimaryRessourcen that name this resource as the primary of another
                ' resource.
                rowCount = 0

                command.CommandText = sqlGetSecondary
                reader = command.ExecuteReader(CommandBehavior.Default)
                While reader.Read()
                    rowCount = rowCount + 1
                End While

                ' The reader is closed before the shared connection runs the next command, because
                ' a reader still open on the connection would block it.
                If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()
                ' Example: two secondary resources point to this one, so rowCount is 2. The
                ' message says "bei 2 sekundärer Ressource(n)", and the method returns before any
                ' row is touched.
                If rowCount > 0 Then
                    message = "Die Ressource '" & delRes.getName() & "' ist bei " & rowCount & " sekundärer Ressource(n) eingetragen!"
                    message &= vbNewLine & "Bitte zuerst dort entfernen!"
                    MessageBox.Show(message, "DBDeleteRessource")
                    Return
                End If
            End If

            'Secondary Termine ermitteln
            'Löschen später erfolgt im Rahmen des "normalen" löschens

            command.CommandText = sqlGetTermin
            ' Only the termin_id values are gathered here. Whether each appointment is deleted or
            ' only unlinked is decided later, once the user has confirmed.
            reader = command.ExecuteReader(CommandBehavior.Default)
            While (reader.Read())
                terminID = reader.GetInt32(reader.GetOrdinal("termin_id"))
                itTerminID.Add(terminID)
            End While

            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()


            'Primary Termine ermitteln

            command.CommandText = sqlGetPrimary
            ' These appointments have this resource as their primary. Each one is deleted entirely
            ' in the second loop.
            reader = command.ExecuteReader(CommandBehavior.Default)
            While (reader.Read())
                terminID = reader.GetInt32(reader.GetOrdinal("termin_id"))
                terminPrimaryIDs.Add(terminID)
            End While

            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()


            ' Example: three shared-appointment links and one primary appointment give 4, and the
            ' prompt reads "hat 4 Termine". Exactly 1 gives the singular "Termin".
            anzahlTermine = itTerminID.Count + terminPrimaryIDs.Count


            'Wenn TerminID.count > 0 nachfragen, ob tatsächlich löschen
            'dann einzeln löschen, Pk zurückholen
            'Wenn RessourceID in TerminRessouceTabelle nur noch 1 mal vorkommt, dann
            'Termin tatsächlich löschen, ansonsten nur die Zuordnung löschen


            If anzahlTermine > 0 Then
                message = "Die Ressource '" & delRes.getName() & "' hat " & anzahlTermine
                If anzahlTermine = 1 Then
                    message = message & " Termin"
                Else
                    message = message & " Termine"
                End If

                message = message & vbNewLine & "Wollen Sie diese Ressource und ihre Termine ENDGÜLTIG löschen?"

                ' Button2, which is Cancel, is the default button. Choosing Cancel leads to the
                ' Return further down, before any delete has run.
                auswahl = MessageBox.Show(message, "DBDeleteRessource", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

                If auswahl = DialogResult.OK Then

                    For i = 0 To itTerminID.Count - 1
                        terminID = itTerminID(i)

                        checkTerminAnzahlCommand.Parameters(0).Value = terminID

                        ' count(*) returns exactly one row, so the loop sets terminRessourcen once
                        ' for this appointment.
                        reader = checkTerminAnzahlCommand.ExecuteReader(CommandBehavior.Default)
                        While reader.Read()
                            terminRessourcen = reader.GetInt32(0)
                        End While

                        If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()

                        ' Example: an appointment linked to three resources returns 3, so only
                        ' this resource's link is removed and the appointment stays with two. A
                        ' count of 1 means this resource is the last one, so the whole appointment
                        ' goes.
                        If terminRessourcen > 1 Then
                            'Ressource auf dem Termin zugeordnet die gelöscht werden soll löschen
                            deleteTerminRessourceCommand.Parameters(0).Value = resID
                            deleteTerminRessourceCommand.Parameters(1).Value = terminID

                            deleteTerminRessourceCommand.ExecuteNonQuery()
                        ElseIf terminRessourcen = 1 Then
                            ' Termin löschen
                            If DBDeleteTermin(terminID) = False Then
                                ' Throwing jumps to the Catch. Later appointments, the group rows
                                ' and the resource row are then left untouched, while deletions
                                ' already executed stay in place.
                                Throw New Exception("Fehler beim Löschen des Termins")
                            End If
                        Else
                            ' A count below 1 means the link found earlier is gone. This is only
                            ' reported, and the loop moves on to the next appointment.
                            message = "SELECT mit TerminID " & terminID & " hat < 1 Zeilen ( " & terminRessourcen & " )"
                            MessageBox.Show(message)
                        End If

                    Next

                    ' Primary appointments are deleted without any count check, whatever other
                    ' resources they carry.
                    For i = 0 To terminPrimaryIDs.Count - 1
                        terminID = terminPrimaryIDs(i)
                        If DBDeleteTermin(terminID) = False Then
                            Throw New Exception("Fehler beim Löschen des Termins")
                        End If
                    Next
                Else
                    Return
                End If

            Else
                ' keine Termine da!

            End If



            'Eine Ressource kann nur gelöscht werden, wenn sie in Termine NICHT als PrimaryRessource eingetragen ist
            'und NICHT mehr Kind von einer anderen Ressource, d.h. NICHT in TerminRessource oder
            'SecondaryPrimaryRessource eingetragen ist


            ' SecondaryRessource bei Parents löschen
            ' Primary hier nicht checken, da dort keine Einträge zu erwarten sind! Checken schon oben
            If Not delRes.isPrimary() Then
                ' The link rows are removed before the resource row, so no row in
                ' Tbl_SecondaryPrimaryRessourcen refers to the deleted ID afterwards.
                command.CommandText = sqlDeleteSecondaryPrimary
                command.ExecuteNonQuery()
            End If

            ' Group memberships are removed next, and the resource row itself is deleted last.
            command.CommandText = sqlDeleteGruppe
            command.ExecuteNonQuery()

            command.CommandText = sqlDeleteRessource
            command.ExecuteNonQuery()

            Return


        Catch exc As Exception
            Dim fehlerMeldung As String
            fehlerMeldung = ""
            fehlerMeldung = fehlerMeldung & "Ein Fehler ist beim Löschen der Ressource aufgetreten" & vbNewLine
            fehlerMeldung = fehlerMeldung & exc.Message & vbNewLine
            MessageBox.Show(fehlerMeldung, "Fehler in DBDeleteRessource", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

            ' This closes a reader that was left open when an exception interrupted a read loop.
            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()

        End Try
    End Sub

#End Region

#Region " Update Ressource"

    ''' <summary>
    ''' Writes all editable fields of the resource, then replaces its parent links. All existing
    ''' links where it is the secondary resource are deleted, and one row is inserted for each entry
    ''' in getPrimaryRessourcen().
    ''' </summary>
    Public Sub DBUpdateRessource(ByVal dieRes As ClassRessource)

        Dim theCommand As System.Data.IDbCommand

        Dim sqlUpdate As String
        Dim sqlDeleteSecondary As String
        Dim sqlInsertSecondary As String

        ' The seven placeholders are bound in the order the parameters are added below. OleDb
        ' binds by position, not by name, so the Add order must match the placeholder order in
        ' this statement.
        sqlUpdate = "UPDATE Tbl_Ressourcen SET kategorie_id = @p1, stufe = @p2 , name = @p3, farbe = @p4 "
        sqlUpdate = sqlUpdate & ", anzahlPrimary = @p5, reihenfolge = @p6,  zeitintervall = @p7 "
        sqlUpdate = sqlUpdate & " WHERE ressource_id = " & dieRes.getID()


        sqlDeleteSecondary = "DELETE FROM Tbl_SecondaryPrimaryRessourcen WHERE secondary_id = " & dieRes.getID()
        sqlInsertSecondary = "INSERT INTO Tbl_SecondaryPrimaryRessourcen (secondary_id, primary_id) VALUES (@p1, @p2)"

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    theCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlUpdate)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Clear()
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p1", dieRes.getKat_ID()))
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p2", dieRes.getLevel()))
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p3", dieRes.getName()))
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p4", dieRes.getFarbe()))
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p5", dieRes.getAnzahlPrimary()))
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p6", dieRes.getReihenfolge()))
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p7", dieRes.getIntervall()))

                Case DBTYP_OLEDB
                    theCommand = New OleDbCommand(sqlUpdate)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Clear()
                    theCommand.Parameters.Add(New OleDbParameter("@p1", dieRes.getKat_ID()))
                    theCommand.Parameters.Add(New OleDbParameter("@p2", dieRes.getLevel()))
                    theCommand.Parameters.Add(New OleDbParameter("@p3", dieRes.getName()))
                    theCommand.Parameters.Add(New OleDbParameter("@p4", dieRes.getFarbe()))
                    theCommand.Parameters.Add(New OleDbParameter("@p5", dieRes.getAnzahlPrimary()))
                    theCommand.Parameters.Add(New OleDbParameter("@p6", dieRes.getReihenfolge()))
                    theCommand.Parameters.Add(New OleDbParameter("@p7", dieRes.getIntervall()))
            End Select


            theCommand.ExecuteNonQuery()

            ' The delete runs for every resource, including primary ones. The seven update
            ' parameters stay attached to the command, but this statement has no placeholders.
            theCommand.CommandText = sqlDeleteSecondary
            theCommand.ExecuteNonQuery()


            If Not dieRes.isPrimary() Then

                Dim itParents As ClassRessource
                Dim i As Integer

                ' The insert reuses the command, so Parameters(0) and Parameters(1) are the @p1
                ' and @p2 left from the update. Their names match the insert's placeholders, and
                ' their values are overwritten for each parent. Example: resource 7 with parents 2
                ' and 5 produces the rows (7,2) and (7,5).
                theCommand.CommandText = sqlInsertSecondary

                For i = 0 To dieRes.getPrimaryRessourcen().Count - 1
                    itParents = dieRes.getPrimaryRessourcen().Item(i)

                    theCommand.Parameters(0).Value = dieRes.getID()
                    theCommand.Parameters(1).Value = itParents.getID()

                    theCommand.ExecuteNonQuery()
                Next
            End If

        Catch exc As Exception
            ' Statements that already ran before the failure stay in effect. For example, if an
            ' insert fails after the delete, the resource keeps only the links inserted so far.
            MessageBox.Show(exc.Message, "Fehler in DBUpdateRessource", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try
    End Sub

#End Region

#Region " Insert Kategorie"

    ''' <summary>
    ''' Stores a new category name taken from the given string after its first five characters.
    ''' Example: "12345Maschinen" stores "Maschinen". A string shorter than five characters makes
    ''' Substring throw, which is caught and shown.
    ''' </summary>
    Public Sub DBInsertKategorie(ByVal neueKat As String)
        Dim theCommand As System.Data.IDbCommand

        Dim sqlInsert As String
        sqlInsert = "INSERT INTO Tbl_Kategorien (bezeichnung) VALUES (@p1)"


        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    theCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlInsert)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Clear()
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p1", neueKat.Substring(5)))
                Case DBTYP_OLEDB
                    theCommand = New OleDbCommand(sqlInsert)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Clear()
                    theCommand.Parameters.Add(New OleDbParameter("@p1", neueKat.Substring(5)))
            End Select


            ' The new category's generated ID is not read back. Callers that need it must query
            ' Tbl_Kategorien themselves.
            theCommand.ExecuteNonQuery()

        Catch exc As Exception
            MessageBox.Show(exc.Message, "Fehler in DBInsertKategorie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub

#End Region

#Region " Delete Kategorie"

    ''' <summary>
    ''' Deletes a category only when no resource references it. Otherwise it lists the names of the
    ''' resources that still use it and leaves the category in place.
    ''' </summary>
    Public Sub DBDeleteKategorie(ByVal delKat As String)
        Dim theCommand As System.Data.IDbCommand

        Dim dieKat As Integer
        Dim diesKat As String
        Dim sqlGetRe As String
        Dim sqlDeleteKat As String
        Dim itRessourcen As System.Collections.ArrayList = New System.Collections.ArrayList()
        Dim reader As System.Data.IDataReader
        Dim i As Integer
        Dim ressource As String

        ' Example: "00012Werkzeuge" gives the ID 12 and the name "Werkzeuge". Both parse steps run
        ' before the Try, so a short or non-numeric string throws straight to the caller instead
        ' of showing the error box.
        dieKat = Integer.Parse(delKat.Substring(0, 5))
        diesKat = delKat.Substring(5)


        sqlGetRe = "SELECT * FROM Tbl_Ressourcen WHERE kategorie_id = " & dieKat
        sqlDeleteKat = "DELETE FROM Tbl_Kategorien WHERE kategorie_id = " & dieKat

        Try

            ' Sollte langfristig mal anders gelöst werden

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    theCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlGetRe)
                    theCommand.Connection = globaleConnection
                Case DBTYP_OLEDB
                    theCommand = New OleDbCommand(sqlGetRe)
                    theCommand.Connection = globaleConnection
            End Select

            ' The reader collects the name of every resource with this kategorie_id. An empty
            ' result is what allows the delete.
            reader = theCommand.ExecuteReader(CommandBehavior.Default)


            While (reader.Read())
                itRessourcen.Add(reader.GetString(reader.GetOrdinal("name")))
            End While

            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()


            ' Each name is added on its own line. The names are shown instead of deleting
            ' anything.
            If itRessourcen.Count > 0 Then
                For i = 0 To itRessourcen.Count - 1
                    ressource += itRessourcen(i) & vbNewLine
                Next
                MessageBox.Show("Die Gruppe '" + diesKat + "' enthält noch folgende Ressourcen:" + vbNewLine + ressource, "Fehler in DBDeleteKategorie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else

                ' The select command is reused with the delete text. It has no parameters, since
                ' the ID is already in the SQL.
                theCommand.CommandText = sqlDeleteKat
                theCommand.ExecuteNonQuery()
            End If


        Catch exc As Exception
            MessageBox.Show(exc.Message, "Fehler in DBDeleteKategorie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()
        End Try
    End Sub

#End Region

#Region " Update Kategorie"

    ''' <summary>
    ''' Renames a category. The first five characters of the given string are parsed as its ID, and
    ''' the rest becomes the new bezeichnung.
    ''' </summary>
    Public Sub DBUpdateKategorie(ByVal dieKat As String)
        Dim theCommand As System.Data.IDbCommand

        Dim sqlUpdate As String
        sqlUpdate = "UPDATE Tbl_Kategorien SET bezeichnung = @p1 "
        ' The ID is parsed here, before the Try. A malformed string therefore throws to the caller
        ' instead of being shown in the error box.
        sqlUpdate = sqlUpdate & " WHERE kategorie_id = " & Integer.Parse(dieKat.Substring(0, 5))

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    theCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlUpdate)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p1", dieKat.Substring(5)))
                Case DBTYP_OLEDB
                    theCommand = New OleDbCommand(sqlUpdate)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Add(New OleDbParameter("@p1", dieKat.Substring(5)))
            End Select


            theCommand.ExecuteNonQuery()

        Catch exc As Exception
            MessageBox.Show(exc.Message, "Fehler in DBUpdateKategorie", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub

#End Region

#Region " Insert Gruppe"
    ''' <summary>
    ''' Inserts a group, looks up its generated ID by name, and then adds one Tbl_GruppenRessourcen
    ''' row for each resource in the group's list.
    ''' </summary>
    Public Sub DBInsertGruppe(ByVal neueGruppe As ClassGruppe)
        Dim theCommand As System.Data.IDbCommand
        Dim dieResCommand As System.Data.IDbCommand

        Dim sqlInsertGruppe As String
        Dim sqlInsertRes As String
        Dim sqlGetGruppe As String

        Dim reader As System.Data.IDataReader
        Dim dieID As Integer
        Dim i As Integer
        Dim itRes As ClassRessource


        sqlInsertGruppe = "INSERT INTO Tbl_Gruppen (bezeichnung) VALUES (@p1)"
        ' The insert does not return the new key, so the row is found again by its bezeichnung.
        ' This lookup depends on the name that was just inserted.
        sqlGetGruppe = "SELECT * FROM Tbl_Gruppen WHERE bezeichnung = @p1"
        sqlInsertRes = "INSERT INTO Tbl_GruppenRessourcen (gruppe_id, ressource_id) VALUES (@p_g_id, @p_r_id)"


        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    theCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlInsertGruppe)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Clear()
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p1", neueGruppe.getName()))

                    dieResCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlInsertRes)
                    dieResCommand.Connection = globaleConnection
                    dieResCommand.Parameters.Clear()
                    dieResCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_g_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                    dieResCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_r_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                Case DBTYP_OLEDB
                    theCommand = New OleDbCommand(sqlInsertGruppe)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Clear()
                    theCommand.Parameters.Add(New OleDbParameter("@p1", neueGruppe.getName()))

                    dieResCommand = New OleDbCommand(sqlInsertRes)
                    dieResCommand.Connection = globaleConnection
                    dieResCommand.Parameters.Clear()
                    dieResCommand.Parameters.Add(New OleDbParameter("@p_g_id", OleDbType.Integer))
                    dieResCommand.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))
            End Select

            theCommand.ExecuteNonQuery()

            ' Only CommandText changes here. The @p1 parameter from the insert still holds the
            ' group name, so the select filters by that same name.
            theCommand.CommandText = sqlGetGruppe

            ' The loop keeps the gruppe_id of the last row returned. With duplicate names, that
            ' last row's ID is used. If no row is returned, dieID stays 0.
            reader = theCommand.ExecuteReader(CommandBehavior.Default)
            While (reader.Read())
                dieID = reader.GetInt32(reader.GetOrdinal("gruppe_id"))
            End While

            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()


            ' Each resource in the list gets one link row pointing to dieID. An empty list leaves
            ' the group without members.
            For i = 0 To neueGruppe.getRessourcenliste().Count - 1
                itRes = neueGruppe.getRessourcenliste.Item(i)

                ' Parameter 0 binds @p_g_id and parameter 1 binds @p_r_id, matching the
                ' placeholder order that OleDb's positional binding relies on.
                dieResCommand.Parameters(0).Value = dieID
                dieResCommand.Parameters(1).Value = itRes.getID()

                dieResCommand.ExecuteNonQuery()
            Next

        Catch exc As Exception
            MessageBox.Show(exc.Message, "Fehler in DBInsertGruppe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            If Not reader Is Nothing AndAlso Not reader.IsClosed Then reader.Close()
        End Try

    End Sub

#End Region

#Region " Delete Gruppe"
    ''' <summary>
    ''' Removes a group. Its membership rows go first and the group row after them, so no
    ''' Tbl_GruppenRessourcen row is left pointing to a deleted group.
    ''' </summary>
    Public Sub DBDeleteGruppe(ByVal delGruppe As ClassGruppe)
        Dim theCommand As System.Data.IDbCommand

        Dim sqlDelete As String
        Dim sqlDeleteRes As String

        sqlDelete = "DELETE FROM Tbl_Gruppen WHERE gruppe_id = " & delGruppe.getID()
        sqlDeleteRes = "DELETE FROM Tbl_GruppenRessourcen WHERE gruppe_id = " & delGruppe.getID()

        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    theCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlDeleteRes)
                    theCommand.Connection = globaleConnection
                Case DBTYP_OLEDB
                    theCommand = New OleDbCommand(sqlDeleteRes)
                    theCommand.Connection = globaleConnection
            End Select

            ' The same command runs both statements. Only CommandText changes between the two
            ' calls.
            theCommand.ExecuteNonQuery()

            theCommand.CommandText = sqlDelete
            theCommand.ExecuteNonQuery()

        Catch exc As Exception
            MessageBox.Show(exc.Message, "Fehler in DBDeleteGruppe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try

    End Sub

#End Region

#Region " Update Gruppe"
    ''' <summary>
    ''' Renames the group and rebuilds its membership from getRessourcenliste(). All existing link
    ''' rows are deleted and the current list is inserted again.
    ''' </summary>
    Public Sub DBUpdateGruppe(ByVal dieGruppe As ClassGruppe)
        Dim theCommand As System.Data.IDbCommand
        Dim dieRessourcenCommand As System.Data.IDbCommand

        Dim sqlUpdate As String
        Dim sqlDeleteRes As String
        Dim sqlInsertRes As String

        Dim i As Integer
        Dim itRes As ClassRessource


        sqlUpdate = "UPDATE Tbl_Gruppen SET bezeichnung = @p1 WHERE gruppe_id = " & dieGruppe.getID()
        sqlDeleteRes = "DELETE FROM Tbl_GruppenRessourcen WHERE gruppe_id = " & dieGruppe.getID()
        sqlInsertRes = "INSERT INTO Tbl_GruppenRessourcen (gruppe_id, ressource_id) VALUES (@p_g_id, @p_r_id)"


        Try

            Select Case gibDatenbanktyp()
                Case DBTYP_MYSQL
                    theCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlUpdate)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Clear()
                    theCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p1", dieGruppe.getName()))

                    dieRessourcenCommand = New MySql.Data.MySqlClient.MySqlCommand(sqlInsertRes)
                    dieRessourcenCommand.Connection = globaleConnection
                    dieRessourcenCommand.Parameters.Clear()
                    dieRessourcenCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_g_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                    dieRessourcenCommand.Parameters.Add(New MySql.Data.MySqlClient.MySqlParameter("@p_r_id", MySql.Data.MySqlClient.MySqlDbType.Int32))
                Case DBTYP_OLEDB
                    theCommand = New OleDbCommand(sqlUpdate)
                    theCommand.Connection = globaleConnection
                    theCommand.Parameters.Clear()
                    theCommand.Parameters.Add(New OleDbParameter("@p1", dieGruppe.getName()))

                    dieRessourcenCommand = New OleDbCommand(sqlInsertRes)
                    dieRessourcenCommand.Connection = globaleConnection
                    dieRessourcenCommand.Parameters.Clear()
                    dieRessourcenCommand.Parameters.Add(New OleDbParameter("@p_g_id", OleDbType.Integer))
                    dieRessourcenCommand.Parameters.Add(New OleDbParameter("@p_r_id", OleDbType.Integer))
            End Select


            ' The name update runs first. After it, the same command is reused for the link
            ' delete, which carries the group ID inline.
            theCommand.ExecuteNonQuery()
            theCommand.CommandText = sqlDeleteRes
            theCommand.ExecuteNonQuery()


            ' After the delete, the table holds no links for this group, so the list fully defines
            ' the membership. An empty list leaves the group with no resources.
            For i = 0 To dieGruppe.getRessourcenliste.Count - 1
                itRes = dieGruppe.getRessourcenliste().Item(i)
                ' The group ID comes from getID() on the object, not from the database. It must
                ' match the row that the update above targeted.
                dieRessourcenCommand.Parameters(0).Value = dieGruppe.getID()
                dieRessourcenCommand.Parameters(1).Value = itRes.getID()

                dieRessourcenCommand.ExecuteNonQuery()
            Next

        Catch exc As Exception
            ' Any failure is only shown. If the delete already ran, the group may have fewer links
            ' than the list.
            MessageBox.Show(exc.Message, "Fehler in DBUpdateGruppe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
        End Try
    End Sub
#End Region

End Module
