''' <summary>
''' Helpers that 006 and 007 call without a class name (007 through Imports SolvaNex).
''' </summary>
Public Module Modul_Tools

    ''' <summary>
    ''' Compares two version numbers ("2.1.0.5") part by part; a missing part counts as 0.
    ''' Returns -1 if Version1 is older than Version2, 0 if both are equal, 1 if Version1 is newer.
    ''' </summary>
    Public Function compareVersionsnummern(ByVal Version1 As String, ByVal Version2 As String) As Integer
        Dim v1() As String = If(Version1, "").Split("."c)
        Dim v2() As String = If(Version2, "").Split("."c)
        For i As Integer = 0 To Math.Max(v1.Length, v2.Length) - 1
            Dim n1 As Long = 0
            Dim n2 As Long = 0
            If i < v1.Length Then Long.TryParse(v1(i).Trim, n1)
            If i < v2.Length Then Long.TryParse(v2(i).Trim, n2)
            If n1 < n2 Then Return -1
            If n1 > n2 Then Return 1
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Encrypts a text with Crypt (passadd = key1, passmul = key2) and writes each encrypted byte
    ''' as its three-digit code ("072101..."), so the result can be kept in a text field such as
    ''' tbl_Settings 'Lizenz'. Without keys the keys of the licence file are used.
    ''' </summary>
    Public Function String2CryptedASC(ByVal Text As String, Optional ByVal key1 As String = Nothing, Optional ByVal key2 As String = Nothing) As String
        If Text Is Nothing OrElse Text = "" Then Return ""
        If key1 Is Nothing Then key1 = LicencePassAdd
        If key2 Is Nothing Then key2 = LicencePassMul
        Dim sb As New System.Text.StringBuilder
        For Each b As Byte In Crypt.encrypt(System.Text.Encoding.UTF8.GetBytes(Text), key1, key2)
            sb.Append(b.ToString("000"))
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' The inverse of String2CryptedASC with the same keys. A text that is not made of
    ''' three-digit codes gives "".
    ''' </summary>
    Public Function CryptedASC2String(ByVal Text As String, Optional ByVal key1 As String = Nothing, Optional ByVal key2 As String = Nothing) As String
        If Text Is Nothing OrElse Text = "" Then Return ""
        If key1 Is Nothing Then key1 = LicencePassAdd
        If key2 Is Nothing Then key2 = LicencePassMul
        Try
            Dim bytes(Text.Length \ 3 - 1) As Byte
            For i As Integer = 0 To bytes.Length - 1
                bytes(i) = Byte.Parse(Text.Substring(i * 3, 3), Globalization.NumberStyles.None)
            Next
            If bytes.Length * 3 <> Text.Length Then Return ""
            Return System.Text.Encoding.UTF8.GetString(Crypt.decrypt(bytes, key1, key2))
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Module
