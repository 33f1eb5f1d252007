Imports System.IO

Partial Module Modul_ApplicationProcess

    ''' <summary>
    ''' The keys of the licence file. String2CryptedASC uses them for the licence text kept in a
    ''' database (tbl_Settings 'Lizenz').
    ''' </summary>
    Friend ReadOnly Property LicencePassAdd() As String
        Get
            Return PASS1
        End Get
    End Property

    Friend ReadOnly Property LicencePassMul() As String
        Get
            Return PASS2
        End Get
    End Property

    ''' <summary>
    ''' read licence (GlobalLicenceString, else the licence file in LicenceFolder) into lic and check it.
    ''' The licence holds only if it carries the CheckSum SetLicence writes for its data and this
    ''' computer's ID (UniqueID, empty: GenerateUniqueComputerID), is Active and GueltigBis has not passed.
    ''' The version is left to Class_Licence.IsVersionOK.
    ''' </summary>
    Public Function CheckLicence(ByRef lic As Licence, Optional ByVal LicenceFolder As String = "", Optional ByVal UniqueID As String = "") As Boolean
        Dim sCheckSum As String = ""
        Dim sGueltigBis As String = ""
        Dim sActive As String = ""
        Dim fPath As String = System.Windows.Forms.Application.StartupPath & "\Licence"
        Dim ff As CryptedFileStream = Nothing
        Dim sr As TextReader

        If LicenceFolder <> "" Then
            fPath = LicenceFolder & "\Licence"
        End If

        lic = New Licence
        Try
            If GlobalLicenceString Is Nothing Then
                If Not System.IO.File.Exists(fPath) Then Return False
                ff = New CryptedFileStream(fPath, FileMode.Open, FileAccess.Read, PASS1, PASS2)
                sr = New IO.StreamReader(ff, System.Text.Encoding.Default)
            Else
                sr = New IO.StringReader(GlobalLicenceString)
            End If

            ' Einlesen
            Dim Zeile As String = sr.ReadLine
            While Zeile IsNot Nothing
                Dim pos As Integer = Zeile.IndexOf("=")
                If pos > 0 Then
                    Dim Wert As String = Zeile.Substring(pos + 1)
                    Select Case Zeile.Substring(0, pos)
                        Case "application" : lic.application = Wert
                        Case "name" : lic.name = Wert
                        Case "company" : lic.company = Wert
                        Case "street" : lic.street = Wert
                        Case "zip" : lic.zip = Wert
                        Case "city" : lic.city = Wert
                        Case "KVNR" : lic.KVNR = Wert
                        Case "UniqueID" : lic.UniqueID = Wert
                        Case "Options" : lic.options = Wert
                        Case "Version" : lic.Version = Wert
                        Case "ActivationDate" : Date.TryParse(Wert, lic.ActivationDate)
                        Case "LastOnlineCheck" : Date.TryParse(Wert, lic.LastOnlineCheck)
                        Case "Email" : lic.Email = Wert
                        Case "Active" : sActive = Wert
                        Case "CheckSum" : sCheckSum = Wert
                        Case "GueltigBis" : sGueltigBis = Wert
                        Case "Online" : lic.Online = (Wert.ToLower = "true")
                        Case "LicenceCode" : lic.LicenceCode = Wert
                    End Select
                End If
                Zeile = sr.ReadLine
            End While
            sr.Close()
            If ff IsNot Nothing Then ff.Close()

            lic.Active = (sActive.ToLower = "true")
            Date.TryParse(sGueltigBis, lic.GueltigBis)

            ' Lizenz gehört zu diesem Computer
            If UniqueID = "" Then UniqueID = GenerateUniqueComputerID()
            If lic.UniqueID <> UniqueID Then Return False

            ' Prüfsumme wie in SetLicence
            Dim Nchecksum As Integer = GenerateChecksum(lic.application & lic.name & lic.company & lic.street & lic.zip & lic.city & lic.options)
            Dim Uchecksum As Integer
            If isNewUniqueID Then
                Uchecksum = GenerateChecksum(UniqueID.Replace(":", ""))
            Else
                Uchecksum = GenerateChecksum(UniqueID)
            End If
            If sCheckSum <> (Nchecksum * Uchecksum).ToString Then Return False

            If Not lic.Active Then Return False
            ' Same rule as isApplicationValid: valid while Date.Now <= GueltigBis.
            If sGueltigBis = "" OrElse Date.Now > lic.GueltigBis Then Return False

            Return True
        Catch ex As Exception
            If ff IsNot Nothing Then ff.Close()
            Return False
        End Try
    End Function

End Module
