Public Class LicenseLoader

    Private myLicense As New License

    Public Sub load(ByVal filename As String)
        ' Hardcoded "Application Specific"-Passwords, similar to a "Magic Value"
        ' Do NOT change these passwords, because then the decryption will not work
        load(filename, "<LICENSE_PASSWORD_1>", "<LICENSE_PASSWORD_2>")
    End Sub

    Public Sub save(ByVal filename As String)
        ' Hardcoded "Application Specific"-Passwords, similar to a "Magic Value"
        save(filename, "<LICENSE_PASSWORD_1>", "<LICENSE_PASSWORD_2>")
    End Sub

    Public Sub load(ByVal filename As String, ByVal password1 As String, ByVal password2 As String)
        Dim sourceStream As IO.Stream = IO.File.Open(filename, IO.FileMode.Open)

        Dim currentByte As Integer = sourceStream.ReadByte

        Dim inhalt As String
        While currentByte <> -1
            inhalt &= Chr(currentByte)
            currentByte = sourceStream.ReadByte
        End While
        sourceStream.Close()

        myLicense.fromString(Crypt.decrypt(inhalt, password1, password2))
    End Sub

    Public Sub save(ByVal filename As String, ByVal password1 As String, ByVal password2 As String)
        Try
            IO.File.Delete(filename)
        Catch
        End Try

        Dim targetStream As IO.Stream = IO.File.Open(filename, IO.FileMode.OpenOrCreate)

        Dim inhalt As String = Crypt.encrypt(myLicense.ToString, password1, password2)

        For i As Integer = 0 To inhalt.Length - 1
            targetStream.WriteByte(Asc(inhalt.Chars(i)))
        Next
        targetStream.Close()
    End Sub

    Public Sub createLicense(ByVal id_hash As String, _
                             ByVal id_access As String, _
                             ByVal product As String, _
                             ByVal company As String, _
                             ByVal name As String, _
                             ByVal street As String, _
                             ByVal city As String, _
                             ByVal kv_number As String, _
                             ByVal clients_max As Integer)
        myLicense.fromId(id_hash, id_access, product, company, name, street, city, kv_number, clients_max)
    End Sub

    Public Function calculateAccessKey(ByVal id_hash As String, _
                                       ByVal product As String, _
                                       ByVal company As String, _
                                       ByVal name As String, _
                                       ByVal street As String, _
                                       ByVal city As String, _
                                       ByVal kv_number As String, _
                                       ByVal clients_max As String) As String
        Dim accessKeyAsDecimal As Decimal = 0
        Dim hash As Long = 0

        hash = License.encodeString(product).ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        accessKeyAsDecimal += hash * 1.0

        hash = License.encodeString(company).ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        accessKeyAsDecimal += hash * 8.0

        hash = License.encodeString(name).ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        accessKeyAsDecimal += hash * 64.0

        hash = License.encodeString(street).ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        accessKeyAsDecimal += hash * 512.0

        hash = License.encodeString(city).ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        accessKeyAsDecimal += hash * 4096.0

        hash = kv_number.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        accessKeyAsDecimal += hash * 32768.0

        hash = clients_max.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode

        accessKeyAsDecimal += hash * 262144.0

        hash = "0".GetHashCode
        accessKeyAsDecimal += hash * 2097152.0

        hash = id_hash.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        accessKeyAsDecimal += hash * 16777216.0

        hash = "".GetHashCode
        accessKeyAsDecimal += hash

        Dim access_key As String = ""
        For i As Integer = 1 To 16 - Hex(accessKeyAsDecimal).Length
            access_key &= "0"
        Next

        Return access_key & Hex(accessKeyAsDecimal)
    End Function

    Public Overrides Function ToString() As String
        Return myLicense.ToString
    End Function

    Public Function getLicence() As License
        Return myLicense
    End Function
End Class
