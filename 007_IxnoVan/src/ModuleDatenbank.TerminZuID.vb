' Loads one appointment by its ID from Tbl_Termine and turns the row into either a single
' appointment object or a series object, depending on the serie column. Its resource IDs are then
' attached in one of two ways: by querying the two resource link tables, or, by default, by
' splitting the semicolon-separated text columns already read with the row. Every command runs on
' the module's shared globaleConnection. An optional transaction is attached to each command
' before it executes. A second function fetches the appointments of one resource on one date by
' handing the resource's ID to the newer lookup.
Option Strict Off
Option Explicit On

Imports System
Imports System.Math
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports SolvaNex
Imports System.Text
Imports System.Data
Imports Qios.DevSuite.Components
Imports System.Reflection
Imports System.ServiceProcess
Imports System.Security.Cryptography

Partial Module ModuleDatenbank

    ''' <summary>
    ''' Returns Nothing when no row matches, because myTermin is only assigned inside the read loop;
    ''' if several rows came back, the last one would win. Any exception escaping the inner handlers
    ''' is swallowed by the outer Catch, so callers get whatever myTermin held at that moment.
    ''' Transaction is ByRef but only read here.
    ''' </summary>
    Function DBGetTerminZuID(ByVal terminID As Integer, Optional ByRef Transaction As IDbTransaction = Nothing, Optional ByVal OldMethod As Boolean = False) As ClassTermin
        ' The ID is appended as text; being an Integer it renders as digits only, so 42 gives "...
        ' WHERE termin_id = 42".
        Dim sql As String = "SELECT ressource_id FROM Tbl_TermineRessourcen WHERE termin_id = " & terminID
        Dim sql_primaryressource As String = "SELECT ressource_id"
        sql_primaryressource &= " FROM Tbl_TerminePrimaryRessourcen WHERE "
        sql_primaryressource &= " termin_id = " & terminID
        Dim sqlTerminDaten As String = "SELECT * "
        sqlTerminDaten &= " FROM Tbl_Termine WHERE "
        sqlTerminDaten &= " termin_id = " & terminID
        Dim nQuery As IDbCommand
        Dim Query_primaryressource As IDbCommand
        Dim nReader As IDataReader
        Dim TerminQuery As IDbCommand
        Dim myTermin As ClassTermin
        Dim iii As Integer
        Try
            ' All three commands are built up front on the shared connection, even though only
            ' TerminQuery runs when OldMethod is False.
            TerminQuery = DBSetSQLCommand(sqlTerminDaten, ModuleDatenbank.globaleConnection)
            nQuery = DBSetSQLCommand(sql, ModuleDatenbank.globaleConnection)
            Query_primaryressource = DBSetSQLCommand(sql_primaryressource, ModuleDatenbank.globaleConnection)
            If Not Transaction Is Nothing Then
                TerminQuery.Transaction = Transaction
            End If
            ' CommandBehavior.Default leaves the shared connection open when this reader is
            ' closed, so later commands can still use it.
            nReader = TerminQuery.ExecuteReader(CommandBehavior.Default)
            While nReader.Read()
                ' serie 0 means a single appointment; any other value, for example 1, builds a
                ' series object instead.
                If nReader.GetInt32(nReader.GetOrdinal("serie")) = 0 Then
                    myTermin = New ClassTermin
                    myTermin.setID(nReader.GetInt32(nReader.GetOrdinal("termin_id")))
                    myTermin.setDatumVon(nReader.GetDateTime(nReader.GetOrdinal("datumVon")))
                    myTermin.setDatumBis(nReader.GetDateTime(nReader.GetOrdinal("datumBis")))
                    myTermin.setText(nReader.GetString(nReader.GetOrdinal("inhalt")))
                    ' Each optional column has its own Try, so a missing column (GetOrdinal
                    ' throws) or a DBNull value (the typed getter throws) only falls back for that
                    ' one field. For example, farbe becomes -1 and the remaining fields still
                    ' load.
                    Try
                        myTermin.setFarbe(nReader.GetInt32(nReader.GetOrdinal("farbe")))
                    Catch ex As Exception
                        myTermin.setFarbe(-1)
                    End Try
                    Try
                        myTermin.setErledigt(nReader.GetInt32(nReader.GetOrdinal("erledigt")))
                    Catch ex As Exception
                        myTermin.setErledigt(0)
                    End Try
                    Try
                        myTermin.setErinnern(nReader.GetInt32(nReader.GetOrdinal("erinnern")))
                    Catch ex As Exception
                        myTermin.setErinnern(0)
                    End Try
                    Try
                        myTermin.setErinnernZeit(nReader.GetInt32(nReader.GetOrdinal("erinnernZeit")))
                    Catch ex As Exception
                        myTermin.setErinnernZeit(0)
                    End Try
                    Try
                        myTermin.setWiederErinnernZeit(nReader.GetInt32(nReader.GetOrdinal("wiederErinnernZeit")))
                    Catch ex As Exception
                        myTermin.setWiederErinnernZeit(0)
                    End Try
                    Try
                        myTermin.Pat_NR_AIS = nReader.GetString(nReader.GetOrdinal("pat_nr_ais"))
                    Catch ex As Exception
                        myTermin.Pat_NR_AIS = "-1"
                    End Try
                    Try
                        myTermin.PatName_text = nReader.GetString(nReader.GetOrdinal("pat_name_text"))
                    Catch ex As Exception
                        myTermin.PatName_text = ""
                    End Try
                    Try
                        ' Any nonzero value becomes True, so 2 gives True just as 1 does.
                        myTermin.PrivatPatient = nReader.GetInt32(nReader.GetOrdinal("PrivatPat")) <> 0
                    Catch ex As Exception
                        myTermin.PrivatPatient = False
                    End Try
                    Try
                        myTermin.OutlookID = nReader.GetString(nReader.GetOrdinal("OutlookID"))
                    Catch ex As Exception
                        myTermin.OutlookID = ""
                    End Try
                    Try
                        myTermin.LastChange = nReader.GetDateTime(nReader.GetOrdinal("LastChange"))
                    Catch ex As Exception
                        myTermin.LastChange = New Date(1900, 1, 1)
                    End Try
                    Try
                        myTermin.txtPriRess = nReader.GetString(nReader.GetOrdinal("PriRessourcen"))
                    Catch ex As Exception
                        myTermin.txtPriRess = ""
                    End Try
                    Try
                        myTermin.txtRess = nReader.GetString(nReader.GetOrdinal("Ressourcen"))
                    Catch ex As Exception
                        myTermin.txtRess = ""
                    End Try
                    Try
                        ' GetString is assigned to a Boolean under Option Strict Off, so it
                        ' converts at run time. "True" or "1" give True and "0" gives False. Text
                        ' that is neither throws and lands in the Catch, which sets False.
                        myTermin.isWebTermin = nReader.GetString(nReader.GetOrdinal("isWebTermin"))
                    Catch ex As Exception
                        myTermin.isWebTermin = False
                    End Try
                    Try
                        myTermin.PatWebID = nReader.GetString(nReader.GetOrdinal("PatWebID"))
                    Catch ex As Exception
                        myTermin.PatWebID = ""
                    End Try
                    ' WebID and WebDeleted have empty handlers, so on failure they keep whatever
                    ' value the new object starts with.
                    Try
                        myTermin.WebID = nReader.GetInt32(nReader.GetOrdinal("WebID"))
                    Catch ex As Exception

                    End Try
                    Try
                        myTermin.WebDeleted = nReader.GetBoolean(nReader.GetOrdinal("WebDeleted"))
                    Catch ex As Exception

                    End Try
                Else
                    Dim TempSerie As ClassSerienTermin
                    TempSerie = New ClassSerienTermin
                    TempSerie.setID(nReader.GetInt32(nReader.GetOrdinal("termin_id")))
                    TempSerie.setDatumVon(nReader.GetDateTime(nReader.GetOrdinal("datumVon")))
                    TempSerie.setDatumBis(nReader.GetDateTime(nReader.GetOrdinal("datumBis")))
                    TempSerie.setText(nReader.GetString(nReader.GetOrdinal("inhalt")))
                    ' Unlike the single branch, these series fields have no per-field fallback. A
                    ' DBNull or missing column here throws straight to the outer Catch, which ends
                    ' the load without assigning this row to myTermin.
                    TempSerie.setFarbe(nReader.GetInt32(nReader.GetOrdinal("farbe")))
                    TempSerie.setErledigt(nReader.GetInt32(nReader.GetOrdinal("erledigt")))
                    TempSerie.setErinnern(nReader.GetInt32(nReader.GetOrdinal("erinnern")))
                    TempSerie.setErinnernZeit(nReader.GetInt32(nReader.GetOrdinal("erinnernZeit")))
                    TempSerie.setWiederErinnernZeit(nReader.GetInt32(nReader.GetOrdinal("wiederErinnernZeit")))
                    TempSerie.setAnzahl(nReader.GetInt32(nReader.GetOrdinal("anzahl")))
                    TempSerie.setEnde(nReader.GetInt32(nReader.GetOrdinal("ende")))
                    TempSerie.setMuster(nReader.GetInt32(nReader.GetOrdinal("muster")))
                    TempSerie.setNurAnArbeitstage(nReader.GetInt32(nReader.GetOrdinal("nurArbeitstage")) <> 0)
                    TempSerie.setSchrittweite(nReader.GetInt32(nReader.GetOrdinal("schrittweite")))
                    TempSerie.setTagDesMonats(nReader.GetInt32(nReader.GetOrdinal("tagDesMonats")))
                    TempSerie.setWochentage(nReader.GetInt32(nReader.GetOrdinal("wochentage")))
                    Try
                        TempSerie.Pat_NR_AIS = nReader.GetString(nReader.GetOrdinal("pat_nr_ais"))
                    Catch ex As Exception
                        TempSerie.Pat_NR_AIS = "-1"
                    End Try
                    Try
                        TempSerie.PatName_text = nReader.GetString(nReader.GetOrdinal("pat_name_text"))
                    Catch ex As Exception
                        TempSerie.PatName_text = ""
                    End Try
                    Try
                        TempSerie.PrivatPatient = nReader.GetInt32(nReader.GetOrdinal("PrivatPat")) <> 0
                    Catch ex As Exception
                        TempSerie.PrivatPatient = False
                    End Try
                    ' OutlookID, LastChange and the two resource texts keep their initial values
                    ' on failure here, whereas the single branch sets explicit defaults for them.
                    Try
                        TempSerie.OutlookID = nReader.GetString(nReader.GetOrdinal("OutlookID"))
                    Catch ex As Exception

                    End Try
                    Try
                        TempSerie.LastChange = nReader.GetDateTime(nReader.GetOrdinal("LastChange"))
                    Catch ex As Exception

                    End Try
                    Try
                        TempSerie.txtPriRess = nReader.GetString(nReader.GetOrdinal("PriRessourcen"))
                    Catch ex As Exception

                    End Try
                    Try
                        TempSerie.txtRess = nReader.GetString(nReader.GetOrdinal("Ressourcen"))
                    Catch ex As Exception

                    End Try
                    ' isWebTermin and PatWebID share one Try, so if the Boolean conversion of
                    ' isWebTermin fails, PatWebID is not read either.
                    Try
                        TempSerie.isWebTermin = nReader.GetString(nReader.GetOrdinal("isWebTermin"))
                        TempSerie.PatWebID = nReader.GetString(nReader.GetOrdinal("PatWebID"))
                    Catch ex As Exception

                    End Try
                    Try
                        TempSerie.WebID = nReader.GetInt32(nReader.GetOrdinal("WebID"))
                    Catch ex As Exception

                    End Try
                    Try
                        TempSerie.WebDeleted = nReader.GetBoolean(nReader.GetOrdinal("WebDeleted"))
                    Catch ex As Exception

                    End Try

                    ' The series object becomes the return value, so callers receive it through
                    ' the ClassTermin return type.
                    myTermin = TempSerie
                End If
            End While
            ' The reader is closed here because the same variable is reused for the resource
            ' readers below; the Finally repeats this check for the error path.
            If Not nReader Is Nothing Then
                If Not nReader.IsClosed Then
                    nReader.Close()
                End If
            End If
            ' OldMethod reads resource IDs from the link tables, one per row, at the cost of two
            ' extra queries. The default path instead parses the PriRessourcen and Ressourcen
            ' texts already read with the appointment row.
            If OldMethod Then
                'Ressourcen zum Termin lesen
                If Not Transaction Is Nothing Then
                    ' Each command needs the transaction set separately; setting it on TerminQuery
                    ' does not carry over to the others.
                    nQuery.Transaction = Transaction
                End If
                nReader = nQuery.ExecuteReader(CommandBehavior.Default)
                While nReader.Read()
                    ' If no appointment row was found, myTermin is Nothing, so this call throws to
                    ' the outer Catch and Nothing is returned.
                    myTermin.addRessource(nReader.GetInt32(0))
                End While
                If Not nReader Is Nothing Then
                    If Not nReader.IsClosed Then
                        nReader.Close()
                    End If
                End If
                'Primaryressourcen zum Termin lesen
                If Not Transaction Is Nothing Then
                    Query_primaryressource.Transaction = Transaction
                End If
                nReader = Query_primaryressource.ExecuteReader(CommandBehavior.Default)
                While nReader.Read()
                    myTermin.addPrimaryRessource(nReader.GetInt32(0))
                End While
                If Not nReader Is Nothing Then
                    If Not nReader.IsClosed Then
                        nReader.Close()
                    End If
                End If
            Else
                ' The nested Try blocks keep a failure in the primary list, such as a Nothing
                ' txtPriRess, from stopping the other list from loading. If myTermin itself is
                ' Nothing, both inner blocks fail and no resources are added. As an example,
                ' "3;;7" splits into "3" and "7" and adds 3, then 7.
                Try
                    Dim ResArray() As String
                    Try
                        ' Val turns each part into a number. Empty parts are skipped, and a
                        ' non-numeric part gives 0. A leading
                        ' number is kept, so "12x" gives 12.
                        ResArray = myTermin.txtPriRess.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                        For iii = 0 To ResArray.Length - 1
                            myTermin.addPrimaryRessource(Val(ResArray(iii)))
                        Next
                    Catch ex As Exception

                    End Try
                    Try
                        ' Same parse for the ordinary resources: "5;8" adds 5 and then 8, and an
                        ' empty text adds nothing.
                        ResArray = myTermin.txtRess.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                        For iii = 0 To ResArray.Length - 1
                            myTermin.addRessource(Val(ResArray(iii)))
                        Next
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
        Finally
            ' Runs on both success and failure, so a reader left open by an exception in the
            ' middle of a loop is closed before returning.
            If Not nReader Is Nothing Then
                If Not nReader.IsClosed Then
                    nReader.Close()
                End If
            End If

        End Try
        Return myTermin
    End Function


    ''' <summary>
    ''' A thin wrapper that passes the resource's ID, the date, the optional connection and a fixed
    ''' False as the fourth argument to DBGetTermineZuRessourceUndDatumNeu, then returns its
    ''' collection unchanged. A Nothing res throws before that call, because getID is read from it
    ''' first.
    ''' </summary>
    Function DBGetTermineZuRessourceUndDatum(ByVal res As ClassRessource, ByVal datum As Date, Optional ByVal MyConn As IDbConnection = Nothing) As ClassTerminCollection
        Return DBGetTermineZuRessourceUndDatumNeu(res.getID, datum, MyConn, False)
    End Function
End Module
