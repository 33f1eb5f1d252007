' Wraps the application's licence state for callers. The constructors record the restriction text,
' licence folder and server, and pick a machine identifier. CheckIt then runs the licence check
' either inline or on a foreground thread. The read-only Licence* properties expose fields of the
' shared GlobalLicence record, so they reflect whatever the check has loaded. IsVersionOK and
' CheckForNewOptions compare that record with the running program and write changes back through
' ChangeLicenceItem into the licence folder, while SetLicence opens the licence generator dialog
' with the folder and identifier chosen at construction.
Imports SolvaNex.FormTools

Partial Public Class Class_Licence


    Private ApplicationLicenceName As String
    ''' <summary>
    ''' Starts as True and is set to False in this part only when isApplicationValid closes an
    ''' expired application.
    ''' </summary>
    Private b_isDemo As Boolean = True
    Private b_allowUpdate As Boolean = False


    Private Limiters As String = ""

    Private b_FormIsOpen As Boolean = False
    Private sLicenceFolder As String = ""
    Private sLicenceServer As String = ""
    ''' <summary>
    ''' Machine identifier handed to the licence generator dialog; the first constructor leaves it
    ''' empty.
    ''' </summary>
    Private sLicenceMAC As String = ""
    Private isKalender As Boolean = False
    Private showButtonGenerateLicence As Boolean


    ''' <summary>
    ''' Wird verwendet wenn GetUniqueComputerID genutzt werden soll anstatt MAC-Adressen.
    ''' Wenn als True übergeben so wird beim Lizenzmodul die MAC-Adresse NICHT als eindeutige ID verwendet!
    ''' Beim kondition check werden auch keine xml aktionen durchgeführt sondern alles "in memory" gehalten.
    ''' </summary>
    Public Sub New(ByVal Einschraenkungen As String, Optional ByVal MACisUniqueID As Boolean = False)

        ' Takes no folder or server, so sLicenceFolder stays empty and later ChangeLicenceItem
        ' calls receive an empty folder.
        ApplicationLicenceName = Application.ProductName
        Limiters = Einschraenkungen
        isNewUniqueID = MACisUniqueID
    End Sub
  
    Public Sub New(ByVal Einschraenkungen As String, ByVal LizenzFolder As String, ByVal LizenzServer As String, Optional ByVal strLicence As String = Nothing, Optional ByVal MACisUniqueID As Boolean = False)


        ApplicationLicenceName = Application.ProductName
        Limiters = Einschraenkungen
        sLicenceFolder = LizenzFolder
        sLicenceServer = LizenzServer
        isKalender = True
        ' Stores the caller's licence string, which the StrLicence property returns.
        GlobalLicenceString = strLicence
        isNewUniqueID = MACisUniqueID
       
        ' Chooses the identifier in priority order: the server's MAC via ARP, then the
        ' management-scope lookup only if ARP gave nothing, then this machine's own MAC; each
        ' lookup that throws is treated as an empty result.
        Try
            Dim a As New Class_GetMACAdr
            Dim sServerMac As String
            Dim sScopeMac As String = ""
            Dim sArpMacTest As String
            ''Ersatzweise über ScopeMac setzen...
            Try
                sArpMacTest = a.GetMacByIP_ARP(LizenzServer)
            Catch ex As Exception
                sArpMacTest = ""

            End Try

            If sArpMacTest = "" Then
                Try
                    sScopeMac = a.GetMacByIP_MGMSCOPE(LizenzServer)
                Catch ex As Exception
                    sScopeMac = ""

                End Try
            End If
            Try
                sServerMac = a.GetMyMACAddress()
            Catch ex As Exception
                sServerMac = ""
            End Try
            If sArpMacTest = "" Then
                If sScopeMac = "" Then
                    sLicenceMAC = sServerMac
                Else
                    sLicenceMAC = sScopeMac
                End If
            Else
                sLicenceMAC = sArpMacTest
            End If

            ' A result shorter than five characters, including an empty one when all three lookups
            ' fail, is replaced by a fixed marker string.
            If sLicenceMAC.Length < 5 Then
                sLicenceMAC = "nix"
            End If
        Catch ex As Exception

        End Try

    End Sub

    Public Sub ChangeItem(ByVal Def As String, ByVal NewValue As String)
        ChangeLicenceItem(Def, NewValue, sLicenceFolder)
    End Sub
    Public Function GetUniquePCID() As String
        Return GenerateUniqueComputerID()

    End Function
    Public Function isApplicationValid(ByVal GueltigBis As Date, Optional ByVal CloseIt As Boolean = False) As Boolean
        'Anwendungs-Check
        Dim ok As Boolean = False
        ' Warns once expiry is within 14 days: with GueltigBis 10 days ahead, Now+14 is already
        ' past it and the message shows although the application is still valid; it also shows
        ' after expiry.
        If Date.Now.AddDays(14) >= GueltigBis Then
            MessageBox.Show("Diese Anwendung ist nur noch gültig bis " & GueltigBis.ToShortDateString & ". Bitte prüfen Sie mit dem Online-Update ob eine aktuellere Version zur Verfügung steht.", "Lizenz", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Validity includes the exact expiry moment; an expired application returns False, and
        ' only with CloseIt does it also show the message and exit.
        If Date.Now <= GueltigBis Then
            ok = True
        Else
            If CloseIt = True Then
                MessageBox.Show("Diese Anwendung ist nicht mehr aktuell und wird beendet. Informationen unter (01234) 567890 (c) Beispiel Software KG 2012" & vbCrLf & vbCrLf & "Tip: Prüfen Sie ob ein Online-Update zur Verfügung steht.", ApplicationLicenceName)
                b_isDemo = False
                Application.Exit()
            End If
        End If
        Return ok
    End Function
    Public Function IsVersionOK() As Boolean
        Dim ok As Boolean = False
        ' Per the note below, e.g. application 2.0 against licence 1.5 gives 1 and takes the else
        ' branch.
        Dim erg As Integer = compareVersionsnummern(Application.ProductVersion, LicenceVersion)
        ''Bei -1 ist die anwendung älter als die Lizenz, 0 ist gleich, 1 ist die Lizenz älter als die Anwendung.
        If erg <= 0 Then
            ok = True

        Else
            ' A newer application is accepted only for an online licence still in date; the stored
            ' version is then raised to the running one so the next comparison sees equal
            ' versions.
            If LicenceOnline = True And LicenceValidThru > Date.Now Then
                ''Versionsnummer in der Xml ( sofern enthalten ) abgleichen mit der aktuellen Version
                ChangeLicenceItem("Version", Application.ProductVersion, sLicenceFolder)
                ok = True

            Else
                MessageBox.Show("Die Lizenzinformationen erlauben eine Nutzung nur bis Version " & LicenceVersion & "." & vbCrLf & "Die Anwendung wird beendet." & vbCrLf & vbCrLf & "Lizenzcode: " & LicenceCode, "Lizenzverletzung", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The licence dialog opens after the message, but the method still returns False
                ' whatever the user does there.
                SetLicence()

            End If
            
        End If
        Return ok
    End Function
    Public Sub CheckIt(Optional ByVal asThread As Boolean = False, Optional ByVal showGenerateLicence As Boolean = True)
        'Lizenz checken
        showButtonGenerateLicence = showGenerateLicence

        ' showButtonGenerateLicence is assigned before this branch, so the thread sees it; with
        ' asThread, CheckIt returns at once while the foreground thread keeps the process alive
        ' until the check ends.
        If asThread = True Then
            Dim myThread As System.Threading.Thread
            myThread = New System.Threading.Thread(AddressOf thr_CheckLicence)
            myThread.IsBackground = False
            myThread.Start()
        Else
            thr_CheckLicence()

        End If
        
    End Sub 

    Public Sub SetLicence()
        Dim frm As frm_LicenceGenerator2008
        frm = New frm_LicenceGenerator2008(ApplicationLicenceName, sLicenceFolder, sLicenceMAC)
        frm.ShowDialog()
    End Sub
    Public Sub SetLicenceItem(ByVal Def As String, ByVal Value As String)
        ChangeLicenceItem(Def, Value, sLicenceFolder)
    End Sub
    Public Function CheckForNewOptions() As Boolean
        Dim ok As Boolean = False
        ' Fetches the options for the current licence code; if they differ from the loaded options
        ' they are written into the licence folder and True is returned.
        Dim strLicence As String = FormTools.LizenzGetOptions(LicenceCode)
        If strLicence <> LicenceOptions Then
            Me.SetLicenceItem("Options", strLicence)
            ok = True
        End If
        Return ok
    End Function
    Public ReadOnly Property FormIsOpen()
        Get
            Return b_FormIsOpen
        End Get
    End Property

    Public ReadOnly Property AllowUpdate()
        Get
            Return b_allowUpdate
        End Get
    End Property
    Public ReadOnly Property isDemo() As Boolean
        Get
            Return b_isDemo
        End Get
    End Property
    ''' <summary>
    ''' Each Licence* property reads GlobalLicence at call time, so it reflects the record's current
    ''' contents rather than a value captured here.
    ''' </summary>
    Public ReadOnly Property LicenceName() As String
        Get
            Return GlobalLicence.name
        End Get
    End Property
    Public ReadOnly Property LicenceCompany() As String
        Get
            Return GlobalLicence.company
        End Get
    End Property
    Public ReadOnly Property LicenceStreet() As String
        Get
            Return GlobalLicence.street
        End Get
    End Property
    Public ReadOnly Property LicenceZIP() As String
        Get
            Return GlobalLicence.zip
        End Get
    End Property
    Public ReadOnly Property LicenceCity() As String
        Get
            Return GlobalLicence.city
        End Get
    End Property
    Public ReadOnly Property LicenceApplication() As String
        Get
            Return GlobalLicence.application
        End Get
    End Property
    Public ReadOnly Property LicenceOnline() As Boolean
        Get
            Return GlobalLicence.Online
        End Get
    End Property
    Public ReadOnly Property LicenceVersion() As String
        Get
            Return GlobalLicence.Version
        End Get
    End Property
    Public ReadOnly Property LicenceActivationDate() As Date
        Get
            Return GlobalLicence.ActivationDate
        End Get
    End Property
    Public ReadOnly Property LicenceLastOnlineCheck() As Date
        Get
            Return GlobalLicence.LastOnlineCheck
        End Get
    End Property
    Public ReadOnly Property LicenceCode() As String
        Get
            Return GlobalLicence.LicenceCode
        End Get
    End Property
    Public ReadOnly Property LicenceEmail() As String
        Get
            Return GlobalLicence.Email
        End Get
    End Property
    Public ReadOnly Property LicenceValidThru() As Date
        Get
            Return GlobalLicence.GueltigBis
        End Get
    End Property
    Public ReadOnly Property LicenceOptions() As String
        Get
            Return GlobalLicence.options
        End Get
    End Property
    Public ReadOnly Property LicenceActive() As Boolean
        Get
            Return GlobalLicence.Active
        End Get
    End Property
    Public ReadOnly Property StrLicence() As String
        Get
            ' GlobalLicenceString is set by the second constructor from strLicence.
            Return GlobalLicenceString

        End Get
    End Property
End Class
