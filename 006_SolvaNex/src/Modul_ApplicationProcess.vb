Imports System.IO

Module Modul_ApplicationProcess

    Public GlobalLicence As New Licence
    ''' <summary>
    ''' When this is not Nothing, ChangeLicenceItem edits this text instead of the licence file; the
    ''' text uses the same key=value lines that SetLicence produces.
    ''' </summary>
    Public GlobalLicenceString As String

    ''' <summary>
    ''' Licence object
    ''' </summary>
    Public Structure Licence
        ''' <summary>
        ''' The fields mirror the key=value lines of the licence; SetLicence writes most of them
        ''' from here but takes Version, the dates and Active from the application and the clock.
        ''' </summary>
        Dim application As String
        Dim LicenceCode As String
        Dim options As String
        Dim name As String
        Dim company As String
        Dim street As String
        Dim zip As String
        Dim city As String
        Dim KVNR As String
        Dim Email As String

        Dim Online As Boolean
        Dim Version As String
        Dim ActivationDate As Date
        Dim LastOnlineCheck As Date
        Dim GueltigBis As Date

        Dim UniqueID As String
        Dim Active As Boolean
    End Structure

    ''' <summary>
    ''' Selects the computer ID scheme: True uses the MAC address and False the processor and disk
    ''' identifiers. SetLicence also strips colons from the ID only when this is True.
    ''' </summary>
    Public isNewUniqueID As Boolean = False
    Public LastError As Date = Date.Now
    Public ErrorMin As Integer = 5
    Public LastEmail As Date = Date.Now.AddMinutes(-5)
    Public LastEmailTimeDiffinMin As Integer = 5
    Public ErrorMax As Integer = 6
    Public ErrorCounter As Integer = 0

    ''' <summary>
    ''' Add and multiply passwords for every CryptedFileStream on the licence file; all three file
    ''' routines must use the same pair, or the text reads back scrambled.
    ''' </summary>
    Private PASS1 As String = "F6SoavSjeqTWabuSooPg9FMP"
    Private PASS2 As String = "bPtKmQf3j6quX11h6H82T"

    ''' <summary>
    ''' write licence object to file
    ''' </summary>
    Public Function SetLicence(ByRef Licence As Licence, ByVal CheckSum As String, Optional ByVal Online As Boolean = False, Optional ByVal LicenceFolder As String = "", Optional ByVal UniqueID As String = "", Optional ByRef strLicence As String = Nothing) As Boolean
        ' Writes one key=value line per item, either to the encrypted licence file or, when the
        ' caller passes a non-Nothing strLicence, to memory and back through strLicence. Returns
        ' True only if every line was written without an exception.
        Dim ff As CryptedFileStream
        Dim ms As IO.MemoryStream
        Dim sw As IO.StreamWriter

        Dim returnValue As Boolean = False

        ' The file is Licence under the application's startup folder unless LicenceFolder is
        ' given.
        Dim fPath As String = System.Windows.Forms.Application.StartupPath & "\Licence"

        If LicenceFolder <> "" Then
            fPath = LicenceFolder & "\Licence"
        End If

        Dim strUniqueID As String = ""
        ' Without a given ID, the current machine's ID is generated, so a licence written this way
        ' is bound to this computer.
        If UniqueID <> "" Then
            strUniqueID = UniqueID
        Else
            strUniqueID = GenerateUniqueComputerID()
        End If

        ' The file is created, and any existing one emptied, before the branch below, so this also
        ' happens when the text goes to strLicence.
        ff = New CryptedFileStream(fPath, FileMode.Create, PASS1, PASS2)
        ms = New IO.MemoryStream()
        If strLicence Is Nothing Then
            ' File output uses Encoding.Default, which ShowLicenceFile and ChangeLicenceItem also
            ' read with; the memory branch uses StreamWriter's own default encoding.
            sw = New IO.StreamWriter(ff, System.Text.Encoding.Default)
        Else
            sw = New IO.StreamWriter(ms)
        End If

        Try

            sw.WriteLine("application=" & Licence.application)
            sw.WriteLine("name=" & Licence.name)
            sw.WriteLine("company=" & Licence.company)
            sw.WriteLine("street=" & Licence.street)
            sw.WriteLine("zip=" & Licence.zip)
            sw.WriteLine("city=" & Licence.city)
            sw.WriteLine("KVNR=" & Licence.KVNR)
            sw.WriteLine("UniqueID=" & strUniqueID)
            sw.WriteLine("Options=" & Licence.options)
            sw.WriteLine("Version=" & System.Windows.Forms.Application.ProductVersion)
            ' ActivationDate is always today and LastOnlineCheck a 1900-01-01 placeholder, both in
            ' the current culture's short date format.
            sw.WriteLine("ActivationDate=" & Date.Now.ToShortDateString)
            sw.WriteLine("LastOnlineCheck=" & New Date(1900, 1, 1).ToShortDateString)
            sw.WriteLine("Email=" & Licence.Email)
            sw.WriteLine("Active=true")

            If Online Then
                'registrieren beim FormTools
                If FormTools.SetLicence(CheckSum, Licence.application, Licence.options, Licence.company, Licence.name, Licence.zip, Licence.city, strUniqueID, Licence.Email) Then
                    ' Reached only when FormTools.SetLicence returns True. The stored checksum is
                    ' the product of two sums, one over the licence fields and one over the ID;
                    ' for example, sums of 10500 and 11200 give 117600000. A product beyond
                    ' Integer range makes the multiplication throw, the outer Catch swallows it,
                    ' and the function returns False.
                    Dim NchecksumTemp As Integer = GenerateChecksum(Licence.application &
                                           Licence.name &
                                           Licence.company &
                                           Licence.street &
                                           Licence.zip &
                                           Licence.city &
                                           Licence.options)
                    Dim UchecksumTemp As Integer
                    If isNewUniqueID Then
                        UchecksumTemp = GenerateChecksum(strUniqueID.Replace(":", ""))
                    Else
                        UchecksumTemp = GenerateChecksum(strUniqueID)
                    End If
                    sw.WriteLine("CheckSum=" & (NchecksumTemp * UchecksumTemp).ToString)
                    sw.WriteLine("GueltigBis=" & New Date(2999, 1, 1).ToShortDateString)
                Else
                    ' If registration fails, the checksum gets a fixed placeholder and the licence
                    ' runs out after two days.
                    sw.WriteLine("CheckSum=nüx")
                    sw.WriteLine("GueltigBis=" & Date.Now.AddDays(2).ToShortDateString)
                End If

                sw.WriteLine("Online=true")
                sw.WriteLine("LicenceCode=" & CheckSum)
            Else
                Try
                    ' Offline codes have the form X-Y, where Y must equal GenerateChecksum of
                    ' today's short date string; X is then stored as the checksum. A mismatch
                    ' writes no CheckSum line, and a code without '-' or with a non-numeric Y
                    ' throws and writes the placeholder.
                    If GenerateChecksum(Date.Now.ToShortDateString) = CheckSum.Split("-"c)(1) Then
                        sw.WriteLine("CheckSum=" & CheckSum.Split("-"c)(0))
                    End If
                Catch ex As Exception
                    sw.WriteLine("CheckSum=nüx")
                End Try
                sw.WriteLine("GueltigBis=" & Date.Now.AddMonths(6).ToShortDateString)
                sw.WriteLine("Online=false")
                sw.WriteLine("LicenceCode=Offline")
            End If
            returnValue = True
        Catch ex As Exception

        End Try

        ' Flushed outside the Try, so lines written before a failure still reach the stream.
        sw.Flush()

        If strLicence IsNot Nothing Then
            ms.Position = 0
            Dim sr As New IO.StreamReader(ms)
            strLicence = sr.ReadToEnd
            sr.Close()
            sr.Dispose()
        End If

        ms.Close()
        ms.Dispose()
        sw.Close()
        sw.Dispose()
        ff.Close()
        ff.Dispose()

        Return returnValue
    End Function

    ''' <summary>
    ''' read licence file 
    ''' </summary>
    Public Function ShowLicenceFile(Optional ByVal LicenceFolder As String = "") As String
        ' Returns the deciphered licence text without its CheckSum line, or the exception message
        ' if the file does not exist.
        Dim ff As CryptedFileStream = Nothing
        Dim strResult As String = ""
        Dim fPath As String = System.Windows.Forms.Application.StartupPath & "\Licence"

        If LicenceFolder <> "" Then
            fPath = LicenceFolder & "\Licence"
        End If

        Try
            ' Öffnen
            Dim accessOk As Boolean = False
            ' Opening is retried every 100 ms for as long as it fails while the file exists, for
            ' example while another process holds it; a missing file ends the wait.
            While Not accessOk
                Try
                    ff = New CryptedFileStream(fPath, FileMode.Open, PASS1, PASS2)
                    accessOk = True
                Catch ex As Exception
                    Threading.Thread.Sleep(100)
                    If Not System.IO.File.Exists(fPath) Then
                        strResult = ex.Message
                        Return strResult
                    End If
                End Try
            End While

            ' Einlesen
            Dim sr As New IO.StreamReader(ff, System.Text.Encoding.Default)
            Dim Zeile As String
            Zeile = sr.ReadLine
            While Not Zeile Is Nothing
                ' Any line that contains CheckSum anywhere, not only as its key, is left out.
                If Not Zeile.Contains("CheckSum") Then
                    strResult &= Zeile & vbNewLine
                End If
                Zeile = sr.ReadLine
            End While
            sr.Close()
            sr.Dispose()

            ff.Close()
            ff.Dispose()

        Catch ex As Exception

        End Try
        ' A failure after opening returns the lines collected so far.
        Return strResult
    End Function

    ''' <summary>
    ''' change item in licence file
    ''' </summary>
    Public Function ChangeLicenceItem(ByVal Def As String, ByVal NewValue As String, Optional ByVal LicenceFolder As String = "") As Boolean
        ' Sets key Def to NewValue in the licence. With GlobalLicenceString Nothing, it works on
        ' the file: it writes the changed copy to Licence.bak and swaps it in. Otherwise it
        ' rewrites GlobalLicenceString in memory. Returns True only after a completed file swap,
        ' so string mode always returns False.
        Dim ff As CryptedFileStream = Nothing
        Dim fb As CryptedFileStream = Nothing
        Dim sr As IO.StreamReader
        Dim sw As IO.StreamWriter
        Dim swString As IO.StreamWriter = Nothing

        Dim Zeile As String
        Dim DefTemp As String
        Dim ValueTemp As String
        Dim fPath As String = System.Windows.Forms.Application.StartupPath & "\Licence"
        Dim fPathBak As String = fPath & ".bak"
        Dim fPathOrg As String = fPath & ".org"

        Dim renamed As Boolean = False

        If LicenceFolder <> "" Then
            fPath = LicenceFolder & "\Licence"
            fPathBak = fPath & ".bak"
            fPathOrg = fPath & ".org"
        End If
        Dim WasInList As Boolean = False

        Try
            '===============================================
            Dim accessOk As Boolean = False
            Dim ms As New IO.MemoryStream
            Dim msw As New IO.MemoryStream

            If GlobalLicenceString Is Nothing Then
                '---------------
                ' Öffnen
                While Not accessOk
                    Try
                        ff = New CryptedFileStream(fPath, FileMode.Open, PASS1, PASS2)
                        accessOk = True
                    Catch ex As Exception
                        Threading.Thread.Sleep(100)
                        If Not System.IO.File.Exists(fPath) Then
                            ' A missing licence file returns False without writing anything.
                            Return renamed
                        End If
                    End Try
                End While

                sr = New IO.StreamReader(ff, System.Text.Encoding.Default)
                '--------------------------------
                accessOk = False
                While Not accessOk
                    Try
                        ' Creating the backup is retried every 100 ms with no limit.
                        fb = New CryptedFileStream(fPathBak, FileMode.Create, PASS1, PASS2)
                        accessOk = True
                    Catch ex As Exception
                        Threading.Thread.Sleep(100)
                    End Try
                End While
                sw = New IO.StreamWriter(fb, System.Text.Encoding.Default)
            Else
                swString = New IO.StreamWriter(ms)
                ' The string is copied into a memory stream so that the line loop below reads it
                ' the same way it reads the file.
                swString.Write(GlobalLicenceString)
                swString.Flush()
                ms.Position = 0

                sr = New IO.StreamReader(ms)
                sw = New IO.StreamWriter(msw)

            End If


            Zeile = sr.ReadLine
            While Not Zeile Is Nothing
                Try
                    ' The key is the text before the first '='. A line without '=' makes Substring
                    ' throw and gets an empty key, so it is copied unchanged unless Def is empty.
                    DefTemp = Zeile.Substring(0, Zeile.IndexOf("="))
                Catch ex As Exception
                    DefTemp = ""
                End Try
                Try
                    ValueTemp = Zeile.Substring(Zeile.IndexOf("=") + 1)
                Catch ex As Exception
                    ValueTemp = ""
                End Try

                Select Case DefTemp
                    ' Every line whose key equals Def exactly, case included, is replaced; for
                    ' example, Def Email turns Email=old into Email=NewValue.
                    Case Def
                        ' zu veränderung
                        Zeile = Def & "=" & NewValue
                        WasInList = True
                    Case Else
                        ' zu ignorieren
                End Select
                sw.WriteLine(Zeile)


                Zeile = sr.ReadLine
            End While
            ' A key not found in any line is appended as a new last line.
            If WasInList = False Then
                sw.WriteLine(Def & "=" & NewValue)
            End If
            sw.Flush()

            If GlobalLicenceString IsNot Nothing Then
                msw.Position = 0
                Dim sr2 As New IO.StreamReader(msw)
                GlobalLicenceString = sr2.ReadToEnd
                sr2.Close()
                sr2.Dispose()
            End If

            sw.Close()
            sw.Dispose()
            sr.Close()
            sr.Dispose()
            If GlobalLicenceString Is Nothing Then
                ' Both streams must be closed before the files can be moved.
                ff.Close()
                ff.Dispose()
                fb.Close()
                fb.Dispose()

                '===============================================
                If System.IO.File.Exists(fPath) And System.IO.File.Exists(fPathBak) Then
                    Try
                        System.IO.File.Move(fPath, fPathOrg)
                        System.IO.File.Move(fPathBak, fPath)
                        System.IO.File.Delete(fPathBak)
                        System.IO.File.Delete(fPathOrg)
                        renamed = True
                    Catch ex As Exception

                    End Try
                End If
            Else
                Try
                    swString.Close()
                    swString.Dispose()
                Catch ex As Exception

                End Try

                ms.Close()
                ms.Dispose()
                msw.Close()
                msw.Dispose()
            End If


        Catch ex As Exception

        End Try
        Return renamed
    End Function

    ''' <summary>
    ''' generate an licence file specific checksum
    ''' </summary>
    Public Function GenerateChecksum(ByVal item As String) As Integer
        ' Sums the character codes on top of 9999, so the order of characters does not matter. For
        ' example, "AB" gives 9999 + 65 + 66 = 10130, and an empty string gives 9999.
        Dim checksum As Integer = 9999
        For i As Integer = 0 To item.Length - 1
            checksum += Asc(item.Substring(i, 1))
        Next
        Return checksum
    End Function

    ''' <summary>
    ''' generate specific id for computer
    ''' </summary>
    Public Function GenerateUniqueComputerID() As String
        Dim uniqueID As String = ""

        ' The result is either the MAC address text, or the processor ID, '-' and the disk
        ' signature; the processor part falls back from UniqueId to ProcessorId when UniqueId is
        ' empty.
        If Modul_ApplicationProcess.isNewUniqueID Then
            Dim mac As New Class_GetMACAdr
            uniqueID = mac.GetMyMACAddress
        Else
            Dim strTemp As String = Identifier("Win32_Processor", "UniqueId")
            If strTemp = "" Then
                strTemp = Identifier("Win32_Processor", "ProcessorId")
            End If
            uniqueID = strTemp & "-" & Identifier("Win32_DiskDrive", "Signature")
        End If

        Return uniqueID
    End Function

    ''' <summary>
    ''' read spesific id of computer
    ''' </summary>
    Private Function Identifier(ByVal wmiClass As String, ByVal wmiProperty As String) As String
        Dim result As String = ""
        ' Queries every instance of the WMI class and returns the property of the first one whose
        ' value can be turned into text. A missing or null value throws and that instance is
        ' skipped; with no usable instance, the result is an empty string.
        Dim theClass As New System.Management.ManagementClass(wmiClass)
        Dim theCollectionOfResults As System.Management.ManagementObjectCollection = theClass.GetInstances()
        For Each theCurrentResultsObject As System.Management.ManagementObject In theCollectionOfResults
            If result = "" Then
                Try
                    result = theCurrentResultsObject.Item(wmiProperty).ToString
                    Exit For
                Catch
                End Try
            End If
        Next
        Return result
    End Function

End Module
