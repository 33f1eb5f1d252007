''' <summary>
''' Applies a per-character affine cipher modulo 251 to strings, byte arrays or whole files. Each
''' position is multiplied by a character code of one password and has a character code of another
''' password added. Both passwords are cycled along the input. Decryption subtracts the added value
''' and then multiplies by modular inverses of the multiplier codes, which calcModInverse
''' precomputes. Values above 250 are copied through unchanged in both directions. Because encrypted
''' values always land in 0..250, decrypt can tell them apart from passed-through values.
''' </summary>
Public Class Crypt

    Private Const CHAR_COUNT As Integer = 251

    Public Shared Function encrypt(ByVal text As String, ByVal passadd As String, ByVal passmul As String) As String
        ' With either password empty, the input itself is returned untransformed.
        If passadd.Length = 0 Or passmul.Length = 0 Then
            Return text
        End If

        Dim ascii As Integer
        Dim i As Integer
        Dim temp As String = ""
        Dim add As Integer = 0
        Dim mul As Integer = 0

        For i = 0 To text.Length - 1
            ascii = Asc(text.Chars(i))
            ' Worked example: byte 65 with multiplier 'B' (66) and adder 'C' (67) gives 65*66+67 =
            ' 4357, and 4357 Mod 251 = 90.
            If (ascii <= 250) Then
                ascii *= Asc(passmul.Chars(mul))
                ascii += Asc(passadd.Chars(add))
                ascii = ascii Mod CHAR_COUNT
            End If
            temp += Chr(ascii)
            add += 1
            mul += 1
            ' The two key indices wrap independently, so passwords of different lengths can be
            ' combined.
            If add > passadd.Length - 1 Then add = 0
            If mul > passmul.Length - 1 Then mul = 0
        Next
        Return temp
    End Function

    Public Shared Function encrypt(ByVal text() As Byte, ByVal passadd As String, ByVal passmul As String) As Byte()
        If passadd.Length = 0 Or passmul.Length = 0 Then
            Return text
        End If

        Dim ascii As Integer
        Dim i As Integer
        Dim temp(text.Length - 1) As Byte
        Dim add As Integer = 0
        Dim mul As Integer = 0

        For i = 0 To text.Length - 1
            ascii = text(i)

            ' Only values up to 250 are transformed, so the output byte stays in 0..250 and CByte
            ' cannot overflow; values 251..255 are copied as they are.
            If (ascii <= 250) Then
                ascii *= Asc(passmul.Chars(mul))
                ascii += Asc(passadd.Chars(add))
                ascii = ascii Mod CHAR_COUNT
            End If

            temp(i) = CByte(ascii)
            add += 1
            mul += 1
            If add > passadd.Length - 1 Then add = 0
            If mul > passmul.Length - 1 Then mul = 0
        Next
        Return temp
    End Function
    Public Shared Function decrypt(ByVal text As String, ByVal passadd As String, ByVal passmul As String) As String
        If passadd.Length = 0 Or passmul.Length = 0 Then
            Return text
        End If

        Dim ascii As Integer
        Dim i As Integer
        Dim temp As String = ""
        Dim add As Integer = 0
        Dim mul As Integer = 0
        ' All inverses are computed before the loop, so an invalid multiplier character raises
        ' ArgumentException before any output is built.
        Dim multiinvs() As Integer = calcModInverse(passmul)

        For i = 0 To text.Length - 1
            ascii = Asc(text.Chars(i))
            If (ascii <= 250) Then
                ascii -= Asc(passadd.Chars(add))
                ' Subtracting the adder can go negative; adding 251 until the value is
                ' non-negative keeps the later Mod result in 0..250.
                While (ascii < 0) : ascii += CHAR_COUNT : End While
                ascii = ascii * multiinvs(mul)
                ascii = ascii Mod CHAR_COUNT
            End If

            temp += Chr(ascii)
            add += 1
            mul += 1
            If add > passadd.Length - 1 Then add = 0
            If mul > passmul.Length - 1 Then mul = 0
        Next
        Return temp
    End Function
    Public Shared Function decrypt(ByVal text() As Byte, ByVal passadd As String, ByVal passmul As String) As Byte()
        If passadd.Length = 0 Or passmul.Length = 0 Then
            Return text
        End If

        Dim ascii As Integer
        Dim i As Integer
        Dim temp(text.Length - 1) As Byte
        Dim multiinvs() As Integer = calcModInverse(passmul)
        Dim add As Integer = 0
        Dim mul As Integer = 0

        For i = 0 To text.Length - 1
            ascii = text(i)

            ' Continuing the example: 90-67 = 23, the inverse of 66 is 232 (66*232 = 15312 =
            ' 61*251+1), and 23*232 Mod 251 = 65.
            If (ascii <= 250) Then
                ascii -= Asc(passadd.Chars(add))
                While (ascii < 0) : ascii += CHAR_COUNT : End While
                ascii = ascii * multiinvs(mul)
                ascii = ascii Mod CHAR_COUNT
            End If

            temp(i) = CByte(ascii)
            add += 1
            mul += 1
            If add > passadd.Length - 1 Then add = 0
            If mul > passmul.Length - 1 Then mul = 0
        Next
        Return temp
    End Function

    Public Shared Sub encryptFile(ByVal filename As String, ByVal cryptfilename As String, ByVal passadd As String, ByVal passmul As String)
        Dim fs, csfs As IO.FileStream
        Dim buf() As Byte
        ' The whole input file is read into one buffer, transformed in memory and written out;
        ' FileMode.Create overwrites any existing target file.
        fs = New IO.FileStream(filename, IO.FileMode.Open)
        Try
            csfs = New IO.FileStream(cryptfilename, IO.FileMode.Create)
            Try
                ReDim buf(CInt(fs.Length - 1))
                fs.Read(buf, 0, CInt(fs.Length))

                csfs.Write(encrypt(buf, passadd, passmul), 0, buf.Length)
            Finally
                csfs.Close()
            End Try
        Finally
            fs.Close()
        End Try
    End Sub

    Public Shared Sub decryptFile(ByVal filename As String, ByVal cryptfilename As String, ByVal passadd As String, ByVal passmul As String)
        Dim fs, csfs As IO.FileStream
        Dim buf() As Byte
        fs = New IO.FileStream(filename, IO.FileMode.Open)
        Try
            csfs = New IO.FileStream(cryptfilename, IO.FileMode.Create)
            Try
                ReDim buf(CInt(fs.Length - 1))
                fs.Read(buf, 0, CInt(fs.Length))

                ' The output is the same length as the input, because each byte maps to exactly
                ' one byte.
                csfs.Write(decrypt(buf, passadd, passmul), 0, buf.Length)
            Finally
                csfs.Close()
            End Try
        Finally
            fs.Close()
        End Try
    End Sub

    Private Shared Function calcModInverse(ByVal n As Integer) As Integer
        Dim y As Decimal, i As Integer
        ' Since 251 is prime, every code that is not a multiple of 251 has an inverse, so the
        ' search loop below always reaches y = 1 within 250 steps.
        If n Mod CHAR_COUNT = 0 Then Throw New ArgumentException("The multiplier password contains a character without a modular inverse.")
        Do
            i += 1
            y = (i * n) Mod CHAR_COUNT
        Loop While (y <> 1)
        Return i
    End Function

    Private Shared Function calcModInverse(ByVal pass As String) As Integer()
        Dim i As Integer
        Dim a(pass.Length - 1) As Integer
        For i = 0 To pass.Length - 1
            a(i) = calcModInverse(Asc(pass.Chars(i)))
        Next
        Return a
    End Function
End Class
