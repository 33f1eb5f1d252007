Imports Microsoft.Win32

Public Class License
    Private product As String
    Private company, name, street, city, kv_number As String
    Private clients_max, clients_cur As Integer
    Private id_hash As String
    Private id_hash_clients(0), name_clients(0) As String
    Private trash As String
    Private is_valid As Boolean = False
    '************************************************************************************************************
    '*
    '*
    '*   KONSTRUKTOR
    '*
    '*
    '************************************************************************************************************
    Public Sub New()

        MyBase.New()
        clients_cur = 0
        id_hash = requestLicenceID()

    End Sub
    '************************************************************************************************************
    '*
    '*
    '*   Aus einer ASCII-Datei lesen und Objekt initialisieren
    '*
    '*
    '************************************************************************************************************
    Public Sub fromString(ByVal reginfos As String)

        is_valid = False

        Try

            Dim comp_value As String
            Dim n As Integer
            Dim helper() As String = reginfos.Split(CChar("~"))

            product = helper(0)
            trash = helper(1)
            company = helper(2)
            trash = trash & helper(3)
            name = helper(4)
            trash = trash & helper(5)
            street = helper(6)
            trash = trash & helper(7)
            city = helper(8)
            trash = trash & helper(9)
            kv_number = helper(10)
            trash = trash & helper(11)
            clients_max = Integer.Parse(helper(12))
            trash = trash & helper(13)
            clients_cur = Integer.Parse(helper(14))
            trash = trash & helper(15)
            id_hash = helper(16)
            trash = trash & helper(17)


            ReDim id_hash_clients(clients_max - 1)
            ReDim name_clients(clients_max - 1)
            For n = 0 To clients_cur - 1
                id_hash_clients(n) = helper(18 + (4 * n))
                trash = trash & helper(19 + (4 * n))
                name_clients(n) = helper(20 + (4 * n))
                trash = trash & helper(21 + (4 * n))
            Next
            comp_value = helper(18 + (4 * clients_cur))

            If (id_hash = requestLicenceID()) And (comp_value = computeHashCode()) Then
                is_valid = True
            End If

            If product = "" Then
                is_valid = False
            End If

        Catch
                                                                '' nix Zuweisen...
        End Try
    End Sub
    '************************************************************************************************************
    '*
    '*
    '*   Generierung einer LicenceID auf der einen Seite, Lizenzierung am anderen Ende
    '*
    '*
    '************************************************************************************************************
    Public Sub fromId(ByVal id_hash As String, ByVal id_access As String, ByVal product As String, ByVal company As String, ByVal name As String, ByVal street As String, ByVal city As String, ByVal kv_number As String, ByVal clients_max As Integer)

        trash = ""

        Me.id_hash = id_hash
        Me.product = product
        Me.company = company
        Me.name = name
        Me.street = street
        Me.city = city
        Me.kv_number = kv_number
        Me.clients_max = clients_max
        is_valid = False

        encodeStrings()

        If id_access = computeHashCode() Then
            is_valid = True
        Else
            Me.product = ""
            Me.company = ""
            Me.name = ""
            Me.street = ""
            Me.city = ""
            Me.kv_number = ""
            Me.clients_max = "0"
            clients_cur = "0"
        End If

    End Sub
    '************************************************************************************************************
    '*
    '*
    '*   Ist die Lizenz als Ganze gültig?
    '*
    '*
    '************************************************************************************************************
    Public Function isValid() As Boolean

        If (is_valid Or isClientLicensed(requestLicenceName(), requestLicenceID())) Then
            Return True
        Else
            Return False
        End If

    End Function

    '************************************************************************************************************
    '*
    '*
    '*   String aus Lizenz generieren
    '*
    '*
    '************************************************************************************************************
    Public Overrides Function ToString() As String

        Dim n As Integer = 0
        Dim elements As Integer = 8 + (2 * clients_cur)
        Dim blocklen As Integer
        Dim randfox As System.Random
        Dim helper() As String
        Dim ret As String
        Dim trashlen As Integer = 1024 + (clients_cur * 512) - product.Length - company.Length - name.Length - street.Length - city.Length - kv_number.Length - clients_max.ToString.Length - clients_cur.ToString.Length - id_hash.Length - 18 - 16

        For n = 0 To clients_cur - 1
            trashlen = trashlen - (Me.id_hash_clients(n).Length + name_clients(n).Length + 4)
        Next
        ReDim helper(elements)
        randfox = New Random
        blocklen = 0
        trash = ""

        For n = 0 To elements
            blocklen = randfox.Next(1, trashlen - (elements - n))
            If n = elements Then
                blocklen = trashlen
            End If
            trashlen = trashlen - blocklen
            helper(n) = generateTrash(blocklen)
            trash = trash & helper(n)
        Next

        ret = product & "~" & helper(0) & _
              "~" & company & "~" & helper(1) & _
              "~" & name & "~" & helper(2) & _
              "~" & street & "~" & helper(3) & _
              "~" & city & "~" & helper(4) & _
              "~" & kv_number & "~" & helper(5) & _
              "~" & clients_max & "~" & helper(6) & _
              "~" & clients_cur & "~" & helper(7) & _
              "~" & id_hash & "~" & helper(8) & "~"


        For n = 0 To clients_cur - 1
            ret = ret & id_hash_clients(n) & "~" & helper(9 + (n * 2)) & "~"
            ret = ret & name_clients(n) & "~" & helper(10 + (n * 2)) & "~"
        Next

        ret = ret & computeHashCode()

        Return ret

    End Function
    '************************************************************************************************************
    '*
    '*
    '*   Generiert zufällige Zeichenfolgen ohne "~"
    '*
    '*
    '************************************************************************************************************
    Private Function generateTrash(ByVal n As Integer) As String

        Dim c As Char
        Dim randfox As System.Random = New System.Random

        For i As Integer = 0 To n - 1
            c = Chr(randfox.Next(1, 249))
            While c = CChar("~")
                c = Chr(randfox.Next(1, 249))
            End While
            generateTrash = generateTrash & c
        Next


    End Function
    '************************************************************************************************************
    '*
    '*
    '*   Holt aus der Registry die Product-ID
    '*
    '*
    '************************************************************************************************************
    Private Function getProductId() As String

        Dim rkey As RegistryKey
        Dim regkey As String

        Try
            rkey = Registry.LocalMachine
            rkey = rkey.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Registration")
        Catch e As Exception
            regkey = "08154711-0931-7801070"
            Return regkey
        End Try

        If rkey Is Nothing Then
            Return "08154711-0931-7801070"
        End If

        Return rkey.GetValue("ProductId")

    End Function
    '************************************************************************************************************
    '*
    '*
    '*   Macht einen Licence-Request aus der ProductId
    '*
    '*
    '************************************************************************************************************
    Public Function requestLicenceID() As String

        Dim n As Integer
        Dim sum As Long
        Dim helper() As String = getProductId.Split(CChar("-"))

        For n = 0 To helper.Length - 1
            sum = sum + (helper(n).GetHashCode * Math.Pow(100, n))
        Next

        Return Hex(sum)

    End Function
    '************************************************************************************************************
    '*
    '*
    '*   Derzeitigen Rechnernamen samt Domäne erfragen
    '*
    '*
    '************************************************************************************************************
    Public Function requestLicenceName() As String

        requestLicenceName = System.Environment.MachineName

        If System.Environment.UserDomainName.Length > 0 Then
            requestLicenceName = requestLicenceName & "." & System.Environment.UserDomainName
        End If

        Return requestLicenceName

    End Function
    '************************************************************************************************************
    '*
    '*
    '*   Request-String zurückgeben
    '*
    '*
    '************************************************************************************************************
    Public Function getHashId() As String
        Return id_hash
    End Function
    '************************************************************************************************************
    '*
    '*
    '*   Diverse String-Variablen zurückgeben auf Anfrage
    '*
    '*
    '************************************************************************************************************
    Public Function getProduct() As String
        Return decodeString(product)
    End Function
    Public Function getCompany() As String
        Return decodeString(company)
    End Function
    Public Function getName() As String
        Return decodeString(name)
    End Function
    Public Function getStreet() As String
        Return decodeString(street)
    End Function
    Public Function getCity() As String
        Return decodeString(city)
    End Function
    Public Function getKvNumber() As String
        Return kv_number
    End Function
    Public Function getClientsCur() As Integer
        Return clients_cur
    End Function
    Public Function getClientsMax() As Integer
        Return clients_max
    End Function
    Public Function getClientName(ByVal n As Integer) As String
        Return name_clients(n)
    End Function
    Public Function getClientHashId(ByVal n As Integer) As String
        Return id_hash_clients(n)
    End Function

    '************************************************************************************************************
    '*
    '*
    '*   Erzeugt einen tamperproof hash-code (Nicht mathematisch rückrechenbar)
    '*   Beinhaltet trash!
    '*
    '*
    '************************************************************************************************************
    Private Function computeHashCode() As String

        Dim n As Integer
        Dim test As Decimal = 0
        Dim string_value As Long
        Dim ret As String

        string_value = product.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        test = test + (string_value * 1.0)

        string_value = company.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        test = test + (string_value * 8.0)

        string_value = name.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        test = test + (string_value * 64.0)

        string_value = street.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        test = test + (string_value * 512.0)

        string_value = city.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        test = test + (string_value * 4096.0)

        string_value = kv_number.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        test = test + (string_value * 32768.0)

        string_value = clients_max.ToString.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        test = test + (string_value * 262144.0)

        string_value = clients_cur.ToString.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        test = test + (string_value * 2097152.0)

        string_value = id_hash.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode()
        test = test + (string_value * 16777216.0)

        string_value = trash.ToUpper.Replace(" ", "").Replace("-", "").GetHashCode
        test = test + string_value

        ret = ""
        For n = 1 To 16 - Hex(test).Length
            ret = ret & "0"
        Next
        ret = ret & Hex(test)

        Return ret

    End Function
    '************************************************************************************************************
    '*
    '*
    '*   Texte parsen
    '*
    '*
    '************************************************************************************************************
    Private Function decodeString(ByVal text As String) As String

        decodeString = text
        For n As Integer = 128 To 255
            decodeString = decodeString.Replace("&#" & n & ";", Chr(n))
        Next
        decodeString = decodeString.Replace("&amp;", "&")

    End Function

    Public Shared Function encodeString(ByVal text As String) As String

        encodeString = text
        encodeString = encodeString.Replace("&", "&amp;")
        For n As Integer = 128 To 255
            encodeString = encodeString.Replace(Chr(n).ToString, "&#" & n & ";")
        Next

    End Function
    Private Sub encodeStrings()

        product = product.Replace("&", "&amp;")
        company = company.Replace("&", "&amp;")
        name = name.Replace("&", "&amp;")
        street = street.Replace("&", "&amp;")
        city = city.Replace("&", "&amp;")

        For n As Integer = 128 To 255
            product = product.Replace(Chr(n), "&#" & n & ";")
            company = company.Replace(Chr(n), "&#" & n & ";")
            name = name.Replace(Chr(n), "&#" & n & ";")
            street = street.Replace(Chr(n), "&#" & n & ";")
            city = city.Replace(Chr(n).ToString, "&#" & n & ";")
        Next

        product.Replace("&", "&amp;")
        company.Replace("&", "&amp;")
        name.Replace("&", "&amp;")
        street.Replace("&", "&amp;")
        city.Replace("&", "&amp;")

    End Sub
    '************************************************************************************************************
    '*
    '*
    '*   ClientManagement durchführen
    '*
    '*
    '************************************************************************************************************
    Public Function isClientLicensed(ByVal name As String, ByVal hash_id As String)

        For n As Integer = 0 To clients_cur - 1
            If hash_id = id_hash_clients(n) And name = name_clients(n) Then
                Return True
            End If
        Next
        Return False

    End Function

    Public Sub flushClients()

        For n As Integer = 0 To clients_cur - 1
            id_hash_clients(n) = ""
            name_clients(n) = ""
        Next
        clients_cur = 0

    End Sub

    Public Function addClient(ByVal name As String, ByVal id_hash As String) As Boolean

        If clients_cur >= clients_max Then
            Return False
        End If

        clients_cur = clients_cur + 1
        id_hash_clients(clients_cur - 1) = id_hash
        name_clients(clients_cur - 1) = name

        Return True

    End Function

    Public Function remClient(ByVal name As String, ByVal hash_id As String) As Boolean

        Dim n As Integer
        Dim ev As Integer = -1

        If Not isClientLicensed(name, hash_id) Then
            Return False
        End If

        For n = 0 To clients_cur - 1
            If id_hash_clients(n) = hash_id And name_clients(n) = name Then
                ev = n
                Exit For
            End If
        Next

        If ev < 0 Then
            Return False
        End If

        For n = ev To clients_cur - 2
            id_hash_clients(n) = id_hash_clients(n + 1)
            name_clients(n) = name_clients(n + 1)
        Next
        id_hash_clients(clients_cur - 1) = ""
        name_clients(clients_cur - 1) = ""
        clients_cur = clients_cur - 1

        Return True

    End Function
End Class
