' Holds background-colour rules for a calendar view, loaded from the Hintergrund table into
' parallel arrays where index i in every array describes the same row.
' Update_Liste_HintergrundOptik must run before IsCoretime or GetHintergrundFarbe, which read
' those arrays directly. Both lookups scan every entry for the given resource, weekday, date range
' and time window. IsCoretime reports whether any matching entry has status "kz".
' GetHintergrundFarbe returns the colour of the last matching entry, with weekly and monthly
' repeat cycles counted from each entry's start date.
Imports SolvaNex.FormTools
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Module Mod_HintergrundOptik

    ''' <summary>
    ''' All these arrays are replaced together on each load and keep the same length. They are
    ''' Nothing until the first load, and the lookups would then throw on GültigVon.Length.
    ''' </summary>
    Private GültigVon() As Date
    Private GültigBis() As Date
    Private RefDat() As Date
    Private Wochentag() As String
    Private StartZeit() As String
    Private EndeZeit() As String
    Private WoMo() As String
    Private Status() As String
    Private Bezeichnung() As String

    Private AnzZykl() As Integer
    Private Farbe() As Integer
    Private Ressource() As Integer
    ''' <summary>
    ''' GetHintergrundFarbe shows a result equal to this value as #eeeeef instead.
    ''' </summary>
    Public Const FARBE_KZ As Integer = -2039837

    Public Function IsCoretime(ByVal AktDat As DateTime, ByVal zeit As String, ByVal Ress As Integer) As Boolean
        ' WT maps DayOfWeek (Sunday = 0) to the two-letter German day abbreviations stored in
        ' Wochentag.
        Dim WT(6) As String
        WT(0) = "So"
        WT(1) = "Mo"
        WT(2) = "Di"
        WT(3) = "Mi"
        WT(4) = "Do"
        WT(5) = "Fr"
        WT(6) = "Sa"
        IsCoretime = False

        For i As Integer = 0 To GültigVon.Length - 1
            If Ress = Ressource(i) Then
                If Wochentag(i) = WT(AktDat.DayOfWeek) Then
                    If AktDat >= GültigVon(i) And AktDat <= GültigBis(i) Then
                        ' Times are "HH:mm" strings, and dropping the colon turns them into
                        ' numbers: "09:30" becomes 930, which matches a start of 800 and an end of
                        ' 1200. The start is inclusive and the end exclusive.
                        If CInt(zeit.Substring(0, 2) + zeit.Substring(3, 2)) >= CInt(StartZeit(i).Substring(0, 2) + StartZeit(i).Substring(3, 2)) And CInt(zeit.Substring(0, 2) + zeit.Substring(3, 2)) < CInt(EndeZeit(i).Substring(0, 2) + EndeZeit(i).Substring(3, 2)) Then
                            If Status(i) = "kz" Then
                                ' No later entry resets the result to False, so one matching "kz"
                                ' entry is enough.
                                IsCoretime = True
                            End If
                        End If
                    End If
                End If
            End If
        Next

    End Function

    Public Function GetHintergrundFarbe(ByVal AktDat As Date, ByVal zeit As String, ByVal Ress As Integer) As Integer
        Dim RefDa As DateTime

        Dim WT(6) As String
        WT(0) = "So"
        WT(1) = "Mo"
        WT(2) = "Di"
        WT(3) = "Mi"
        WT(4) = "Do"
        WT(5) = "Fr"
        WT(6) = "Sa"

        ' This is the colour when no entry matches. Each matching entry overwrites the result, so
        ' in the loaded order (sorted by Status) the last match wins.
        GetHintergrundFarbe = Color_FromHex("#e3e3e4").ToArgb

        For i As Integer = 0 To GültigVon.Length - 1
            If Ress = Ressource(i) Then
                If Wochentag(i) = WT(AktDat.DayOfWeek) Then
                    If AktDat >= GültigVon(i) And AktDat <= GültigBis(i) Then
                        If CInt(zeit.Substring(0, 2) + zeit.Substring(3, 2)) >= CInt(StartZeit(i).Substring(0, 2) + StartZeit(i).Substring(3, 2)) And CInt(zeit.Substring(0, 2) + zeit.Substring(3, 2)) < CInt(EndeZeit(i).Substring(0, 2) + EndeZeit(i).Substring(3, 2)) Then
                            If Status(i) = "kz" Then
                                ' Cycles of more than one week step from GültigVon by 7 × AnzZykl
                                ' days and colour only exact hits. For example, a start of 06.01.
                                ' with AnzZykl 2 colours 06.01., 20.01. and 03.02., but not 13.01.
                                ' The step here is at least 14 days, so the loop always ends.
                                If AnzZykl(i) > 1 And WoMo(i) = "W" Then
                                    RefDa = GültigVon(i)
                                    Do Until RefDa > AktDat
                                        If RefDa = AktDat Then
                                            GetHintergrundFarbe = Farbe(i)
                                        End If
                                        RefDa = RefDa.AddDays(7 * AnzZykl(i))
                                    Loop
                                ElseIf WoMo(i) = "M" Then
                                    RefDa = GültigVon(i)
                                    Do Until RefDa > AktDat
                                        If RefDa = AktDat Then
                                            GetHintergrundFarbe = Farbe(i)
                                        End If
                                        ' RefDa only advances by AnzZykl months, so with AnzZykl
                                        ' below 1 only GültigVon itself is checked.
                                        RefDa = RefDa.AddMonths(AnzZykl(i))
                                        If AnzZykl(i) < 1 Then Exit Do
                                    Loop
                                Else
                                    ' Entries that are neither multi-week nor monthly colour every
                                    ' matching weekday inside the date range.
                                    GetHintergrundFarbe = Farbe(i)
                                End If
                            Else
                                If AnzZykl(i) > 1 And WoMo(i) = "W" Then
                                    RefDa = GültigVon(i)
                                    Do Until RefDa > AktDat
                                        If RefDa = AktDat Then
                                            GetHintergrundFarbe = Farbe(i)
                                        End If
                                        RefDa = RefDa.AddDays(7 * AnzZykl(i))
                                    Loop
                                ElseIf WoMo(i) = "M" Then
                                    RefDa = GültigVon(i)
                                    Do Until RefDa > AktDat
                                        If RefDa = AktDat Then
                                            GetHintergrundFarbe = Farbe(i)
                                        End If
                                        RefDa = RefDa.AddMonths(AnzZykl(i))
                                        If AnzZykl(i) < 1 Then Exit Do
                                    Loop
                                Else
                                    GetHintergrundFarbe = Farbe(i)
                                End If
                            End If
                        End If
                    End If
                Else
                    ' An entry whose weekday differs from the date still applies when it repeats
                    ' monthly. Only steps of AnzZykl months from GültigVon that land exactly on
                    ' AktDat take its colour: a start of 15.01. with AnzZykl 1 hits 15.02. and
                    ' 15.03. whatever weekday they fall on.
                    If AktDat >= GültigVon(i) And AktDat <= GültigBis(i) Then
                        If CInt(zeit.Substring(0, 2) + zeit.Substring(3, 2)) >= CInt(StartZeit(i).Substring(0, 2) + StartZeit(i).Substring(3, 2)) And CInt(zeit.Substring(0, 2) + zeit.Substring(3, 2)) < CInt(EndeZeit(i).Substring(0, 2) + EndeZeit(i).Substring(3, 2)) Then
                            If WoMo(i) = "M" Then
                                RefDa = GültigVon(i)
                                Do Until RefDa > AktDat
                                    If RefDa = AktDat Then
                                        GetHintergrundFarbe = Farbe(i)
                                    End If
                                    RefDa = RefDa.AddMonths(AnzZykl(i))
                                    If AnzZykl(i) < 1 Then Exit Do
                                Loop
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ' Only the final result is compared, so an entry stored with the FARBE_KZ value is swapped
        ' for #eeeeef only when it is the last match.
        If GetHintergrundFarbe = FARBE_KZ Then
            GetHintergrundFarbe = Color_FromHex("#eeeeef").ToArgb
        End If


    End Function

    Public Sub Update_Liste_HintergrundOptik()
        ' Resetting each array to one default element discards the previous load before the table
        ' is read again.
        ReDim GültigVon(0)
        ReDim GültigBis(0)
        ReDim Wochentag(0)
        ReDim StartZeit(0)
        ReDim EndeZeit(0)
        ReDim AnzZykl(0)
        ReDim WoMo(0)
        ReDim Farbe(0)
        ReDim Status(0)
        ReDim Bezeichnung(0)
        ReDim Ressource(0)
        ReDim RefDat(0)

        Dim cmd As IDbCommand
        Dim reader As IDataReader = Nothing

        Dim strWhere As String
        Dim strSQL As String
        Dim letzter As Integer
        strWhere = ""
        strSQL = "SELECT * FROM Hintergrund ORDER BY Status"


        Try
            ' Only "MYSQL" and "OLEDB" create a command, both on the shared globaleConnection. Any
            ' other value leaves cmd unset, so ExecuteReader fails and the Catch block shows the
            ' message.
            Dim db As String = gibDatenbanktyp()
            If db = "MYSQL" Then
                cmd = New MySqlCommand(strSQL)
                cmd.Connection = globaleConnection
            ElseIf db = "OLEDB" Then
                cmd = New OleDbCommand(strSQL)
                cmd.Connection = globaleConnection
            End If

            reader = cmd.ExecuteReader(CommandBehavior.Default)

            letzter = 0
            ' Column 0 is skipped, and columns 1 to 11 fill the arrays in order. Dates arrive as
            ' strings and are converted on assignment to Date, so their text must parse in the
            ' current culture.
            While reader.Read
                ReDim Preserve GültigVon(letzter)
                GültigVon(letzter) = reader.GetString(1)
                ReDim Preserve GültigBis(letzter)
                GültigBis(letzter) = reader.GetString(2)
                ReDim Preserve Wochentag(letzter)
                Wochentag(letzter) = reader.GetString(3)
                ReDim Preserve StartZeit(letzter)
                StartZeit(letzter) = reader.GetString(4)
                ReDim Preserve EndeZeit(letzter)
                EndeZeit(letzter) = reader.GetString(5)
                ReDim Preserve AnzZykl(letzter)
                AnzZykl(letzter) = reader.GetInt32(6)
                ReDim Preserve WoMo(letzter)
                WoMo(letzter) = reader.GetString(7)
                ReDim Preserve Farbe(letzter)
                Farbe(letzter) = reader.GetInt32(8)
                ReDim Preserve Status(letzter)
                Status(letzter) = reader.GetString(9)
                ReDim Preserve Bezeichnung(letzter)
                Bezeichnung(letzter) = reader.GetString(10)
                ReDim Preserve Ressource(letzter)
                Ressource(letzter) = reader.GetInt32(11)
                ReDim Preserve RefDat(letzter)
                ' RefDat is filled from the same column as GültigVon.
                RefDat(letzter) = reader.GetString(1)
                letzter += 1
            End While
            reader.Close()


        Catch ex As Exception
            ' If a row fails mid-read, the arrays still hold the rows read before it, since each
            ' array is grown with ReDim Preserve one row at a time.
            MessageBox.Show("Fehler Update Hintergrund: " & ex.Message)
        Finally
            ' Closes the reader when an exception skipped the Close inside the Try block.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
        End Try

    End Sub


End Module
