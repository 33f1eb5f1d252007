' Registers the running machine as a workstation record in the database at startup and enforces
' the licensed seat limit, while the same class also serves as the plain record that the
' DBWorkstation_ functions read and store. Constructed with init True, it finds the record by IP,
' or by user name plus IP in a remote-desktop session, creates it if absent after license and
' server prompts, marks it online, copies it into its own fields and starts a one-minute check.
' Each tick reloads the record and exits the application if it no longer matches that copy, and
' Abmelden marks the record offline at shutdown. CloseIt tells callers that the application is
' closing.
Imports SolvaNex
Public Class Class_Workstation
    Dim pID As Integer = -1
    Dim pName As String = ""
    Dim pIP As String = ""
    Dim pHostName As String = ""
    Dim pIsOnline As Boolean = False
    Dim pIsServer As Boolean = False
    Dim pLastChange As Date
    ''' <summary>
    ''' Record loaded or created by the constructor and written back by Abmelden; it stays Nothing
    ''' for init False instances and administrator sessions.
    ''' </summary>
    Dim tempWS As Class_Workstation
    ''' <summary>
    ''' Cleared when a tick finds the record changed, so that Abmelden no longer writes over it.
    ''' </summary>
    Dim writeData As Boolean = True

    Dim MySettings As New Class_SettingsRegistry(Application.ProductName)
    Dim pSettingsName As String = ""
    Dim pSettingsIP As String
    Dim pSettingsHostname As String = ""

    ''' <summary>
    ''' These initializers run for every instance, including the throwaway ones built with init
    ''' False.
    ''' </summary>
    Dim isRDP As Boolean = FormTools.RDP_isRDPclient
    Dim ThisIP As String = FormTools.IP_GetFirstIP.ToString
    Dim ThisUser As String = Environment.UserName
    Dim isAdmin As Boolean = False
    Private WithEvents timer_Check As Timer
    Public CloseIt As Boolean = False

    ''' <summary>
    ''' Wird aktuallisiert, wenn Class initialisiert wird. Bestimmt den Status des Arbeitsplatzes.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(Optional ByVal init As Boolean = False)
        ' With init False only the field defaults apply, giving an empty record (ID -1) that
        ' serves as a data holder.
        If init = False Then
            Exit Sub
        End If

        ' Strictly greater: more rows already exist than licensed, e.g. limit 5 with 6 rows; the
        ' admin dialog allows deleting, but the application exits in any case.
        If DBWorkstation_Count() > LIC_MaxUser Then
            MessageBox.Show("Es wurden " & DBWorkstation_Count() & " registrierte Arbeistplätze in Ihrer Datenbank gefunden. Die Lizenz erlaubt aber nur " & LIC_MaxUser & ". Diese Lizenzverletzung wurde protokolliert.", "Lizenzverletzung", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim frmWorkstationAdmin As Form_WorkstationAdmin = New Form_WorkstationAdmin
            frmWorkstationAdmin.ShowDialog()
            CloseIt = True
            Application.Exit()
            Exit Sub
        End If
        ' Only the part after the last backslash is compared, ignoring case, so
        ' "DOMAIN\administrator" matches; such sessions skip registration and the timer.
        If isRDP = True AndAlso ThisUser.Substring(ThisUser.LastIndexOf("\") + 1).ToUpper = "Administrator".ToUpper Then
            isAdmin = True
            Exit Sub
        End If


        ' In a remote session several users can share one IP, so the user name is added to the
        ' key.
        If isRDP Then
            tempWS = DBWorkstation_GetWSfromNameAndIP(ThisUser, ThisIP)
        Else
            tempWS = DBWorkstation_GetWSfromIP(ThisIP)
        End If


        ' Gibt es keinen PC mit diesem Namen registriert, wird dieser angelegt.
        If tempWS.ID = -1 And CloseIt = False Then
            ' Greater or equal here, because adding one more record would exceed the limit, e.g.
            ' limit 5 with 5 rows; the count is checked again after the admin dialog.
            If DBWorkstation_Count() >= LIC_MaxUser Then
                If MessageBox.Show("Die Lizenz erlaubt nur " & LIC_MaxUser & " gleichzeitige Benutzer." & vbCrLf & vbCrLf & _
                                   "Wollen Sie einen Arbeitsplatz löschen um diesen Arbeitsplatz registrieren zu können?", "Lizenzinformation", _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then

                    Dim frmWorkstationAdmin As Form_WorkstationAdmin = New Form_WorkstationAdmin
                    frmWorkstationAdmin.ShowDialog()

                    If DBWorkstation_Count() >= LIC_MaxUser Then
                        CloseIt = True
                        Application.Exit()
                    End If
                Else
                    CloseIt = True
                    Application.Exit()
                End If
            End If

            ' A new record is named after the user and given the current IP; the server role is
            ' offered only when no stored record has it, with No as the default button.
            If CloseIt = False Then
                tempWS.IP = ThisIP
                tempWS.isServer = False
                tempWS.Name = ThisUser
                Dim hasServer As Boolean = False
                For Each ws As Class_Workstation In DBWorkstation_GetAll()
                    If ws.isServer Then hasServer = True : Exit For
                Next
                If hasServer = False Then
                    If MessageBox.Show("Es wurde noch keine Platz als Server markiert. Nur der Server kann Updates aus dem Internet laden oder verschiedene Datenbankoperationen durchführen." & vbCrLf & vbCrLf & _
                                       "Wollen Sie diesen Platz als Server markieren?", "Server?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        tempWS.isServer = True
                    End If
                End If
                ' The value returned by DBWorkstation_Set becomes the ID of the new record.
                tempWS.ID = DBWorkstation_Set(tempWS)
            End If
        End If

        ' Also reached for a found record: it is stored again as online with the current host
        ' name, and the fields then hold the snapshot that each tick compares against.
        If CloseIt = False Then
            tempWS.isOnline = True
            tempWS.HostName = System.Net.Dns.GetHostName

            DBWorkstation_Set(tempWS)
            pID = tempWS.ID
            pName = tempWS.Name
            pIP = tempWS.IP
            pHostName = tempWS.HostName
            pIsOnline = True
            pIsServer = tempWS.isServer
            pLastChange = tempWS.LastChange

            ' The tick handler compares the database record with the snapshot once per minute
            ' (60000 ms).
            Me.timer_Check = New Timer
            Me.timer_Check.Interval = 60000 ' Nach Minuten prüfen.
            AddHandler Me.timer_Check.Tick, AddressOf Timer_Check_Tick
            Me.timer_Check.Enabled = True

        Else
            Application.Exit()
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Reloads the record by the same key as the constructor; ID, host name, IP and online flag
    ''' must all equal the snapshot, so a missing record (ID -1) or another machine's host name ends
    ''' the application, while exceptions are ignored until the next tick.
    ''' </summary>
    Private Sub Timer_Check_Tick()
        Try
            Dim ws As Class_Workstation = New Class_Workstation(False)

            If isRDP Then
                ws = DBWorkstation_GetWSfromNameAndIP(ThisUser, ThisIP)
            Else
                ws = DBWorkstation_GetWSfromIP(ThisIP)
            End If

            If ws.ID = pID And _
                ws.HostName = pHostName And _
                ws.pIP = pIP And _
                ws.isOnline = pIsOnline Then
                ' Der Rehceckname ist noch da und hat alle Einträge. Nichts tun und die Funktion beenden.
                Exit Sub
            End If

            ' Wenn der Rechnername nicht mehr da ist oder andere Einträge hat, die Lizenz anpassen und die App beenden.
            timer_Check.Enabled = False

            MessageBox.Show("Dieser Arbeitsplatz wurde abgemeldet oder ein anderer Rechner hat sich mit diesem Namen angemeldet. Die Lizenz erwartet jedoch eindeutige Arbeitsplatznamen." & vbCrLf & vbCrLf & _
                            "Die Anwendung wird jetzt beendet.", "Lizenzinformation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Keeps Abmelden from marking offline a record that has changed since the snapshot.
            writeData = False
            CloseIt = True
            Application.Exit()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rereads the record by ID and keeps its current server flag, so a role change made elsewhere
    ''' survives; nothing is written for administrators, after a failed check or when the record was
    ''' deleted.
    ''' </summary>
    Public Sub Abmelden()
        If writeData = True And isAdmin = False Then
            Dim tmpws As Class_Workstation = DBWorkstation_GetWSfromID(tempWS.ID)
            If tmpws.ID <> -1 Then

                tempWS.isServer = tmpws.isServer
                tempWS.isOnline = False
                DBWorkstation_Set(tempWS)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the remote client's IP in a remote-desktop session, otherwise the first local IP.
    ''' </summary>
    Private Function GetMyIp() As String
        If FormTools.RDP_isRDPclient = True Then
            Return FormTools.RDP_clientIP.ToString
        Else
            Return FormTools.IP_GetFirstIP.ToString
        End If
    End Function

    ''' <summary>
    ''' -1 marks a record not yet stored; the constructor and Abmelden test for it.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return pID
        End Get
        Set(ByVal value As Integer)
            pID = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return pName
        End Get
        Set(ByVal value As String)
            pName = value
        End Set
    End Property

    Public Property IP() As String
        Get
            Return pIP
        End Get
        Set(ByVal value As String)
            pIP = value
        End Set
    End Property

    Public Property HostName() As String
        Get
            Return pHostName
        End Get
        Set(ByVal value As System.String)
            pHostName = value
        End Set
    End Property

    Public Property isOnline() As Boolean
        Get
            Return pIsOnline
        End Get
        Set(ByVal value As Boolean)
            pIsOnline = value
        End Set
    End Property

    ''' <summary>
    ''' True wenn der Arbeitsplatz als Server deklariert wurde. Sonst False.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property isServer() As Boolean
        Get
            Return pIsServer
        End Get
        Set(ByVal value As Boolean)
            pIsServer = value
        End Set
    End Property


    Public Property LastChange() As Date
        Get
            Return pLastChange
        End Get
        Set(ByVal value As Date)
            pLastChange = value
        End Set
    End Property
End Class
