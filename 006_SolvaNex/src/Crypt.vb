''' <summary>
''' Reversible cipher on values 0 to 250: each value b becomes (b·m + a) mod 251, where a and m are
''' the character codes at the current positions of the add and multiply passwords, which cycle
''' independently. Values 251 to 255 pass through unchanged, and since every enciphered value is
''' below 251, decrypt reverses exactly the changed ones. Decrypt subtracts a, wraps into range and
''' multiplies by the modular inverse of m from calcModInverse. The byte overloads take an offset
''' that sets where the password cycles start, and the file routines run them over a whole file at
''' once.
''' </summary>
Public Class Crypt

    ''' <summary>
    ''' Modulus of the cipher; because it is prime, every multiplier code from 1 to 250 has an
    ''' inverse.
    ''' </summary>
    Private Const CHAR_COUNT As Integer = 251

    Public Shared Function encrypt(ByVal text As String, ByVal passadd As String, ByVal passmul As String) As String
        ' An empty password disables the cipher, and the input itself is returned unchanged.
        If (passadd.Length = 0) Or (passmul.Length = 0) Then Return text
        Dim bc As Integer
        Dim strLen As Integer
        Dim addPos As Integer
        Dim mulPos As Integer
        Dim result As String
        result = ""

        addPos = 0
        mulPos = 0
        bc = 0

        strLen = 0

        For strLen = 0 To (text.Length - 1)
            bc = Asc(text.Chars(strLen))

            If (bc <= 250) Then

                ' Example: 'A' (65) with multiply character 'B' (66) and add character 'C' (67)
                ' gives 65·66 + 67 = 4357, and 4357 mod 251 = 90.
                bc = bc * Asc(passmul.Chars(mulPos))
                bc = bc + Asc(passadd.Chars(addPos))
                bc = bc Mod CHAR_COUNT
            End If
            result = result & Chr(bc)

            addPos = addPos + 1
            mulPos = mulPos + 1

            ' Each password wraps on its own, so two passwords of different lengths repeat their
            ' combined pattern only after the lowest common multiple of their lengths.
            If (addPos > passadd.Length - 1) Then addPos = 0
            If (mulPos > passmul.Length - 1) Then mulPos = 0
        Next

        Return result
    End Function

    ''' <summary>
    ''' Byte form of the cipher. A count of -1 means the whole array, and the bytes processed are
    ''' always text(0) to text(count-1).
    ''' </summary>
    Public Shared Function encrypt(ByVal text As Byte(), ByVal passadd As String, ByVal passmul As String, Optional ByVal offset As Long = 0, Optional ByVal count As Long = -1) As Byte()
        If (passadd.Length = 0) Or (passmul.Length = 0) Then Return text
        Dim bc As Integer
        Dim strLen As Integer
        Dim addPos As Integer
        Dim mulPos As Integer
        Dim result() As Byte

        ' The offset only sets the starting phase of each password. For example, offset 30 with a
        ' 24-character add password starts at index 6, so a block enciphered at a file position
        ' matches one enciphered byte by byte from the start.
        addPos = offset Mod passadd.Length
        mulPos = offset Mod passmul.Length
        strLen = 0
        If count = -1 Then count = text.Length
        ReDim result(count - 1)

        For strLen = 0 To (count - 1)
            bc = text(strLen)

            If (bc <= 250) Then
                bc = bc * Asc(passmul.Chars(mulPos))
                bc = bc + Asc(passadd.Chars(addPos))
                bc = bc Mod CHAR_COUNT
            End If

            result(strLen) = bc

            addPos = addPos + 1
            mulPos = mulPos + 1

            If (addPos > passadd.Length - 1) Then addPos = 0
            If (mulPos > passmul.Length - 1) Then mulPos = 0
        Next

        Return result
    End Function

    Public Shared Function decrypt(ByVal text As String, ByVal passadd As String, ByVal passmul As String) As String
        If (passadd.Length = 0) Or (passmul.Length = 0) Then Return text

        Dim bc As Integer
        Dim strLen As Integer
        Dim addPos As Integer
        Dim mulPos As Integer
        Dim result As String
        Dim invPass() As Integer

        result = ""

        ' The inverses are computed once per call, one per multiply character and indexed in step
        ' with mulPos; a character whose code is a multiple of 251, such as Chr(0), makes this
        ' throw.
        invPass = calcModInverse(passmul)
        addPos = 0
        mulPos = 0
        bc = 0

        strLen = 0

        For strLen = 0 To (text.Length - 1)
            bc = Asc(text.Chars(strLen))

            If (bc <= 250) Then
                bc = bc - Asc(passadd.Chars(addPos))
                ' The loop lifts a negative difference back into 0..250; in the example, 90 - 67 =
                ' 23 is already in range.
                While bc < 0
                    bc = bc + CHAR_COUNT
                End While
                ' Multiplying by the inverse undoes the multiply step: the inverse of 66 is 232,
                ' and 23·232 = 5336, which is 65 mod 251, the original 'A'.
                bc = bc * invPass(mulPos)
                bc = bc Mod CHAR_COUNT
            End If
            result = result & Chr(bc)

            addPos = addPos + 1
            mulPos = mulPos + 1

            If (addPos > passadd.Length - 1) Then addPos = 0
            If (mulPos > passmul.Length - 1) Then mulPos = 0
        Next

        Return result
    End Function

    Public Shared Function decrypt(ByVal text As Byte(), ByVal passadd As String, ByVal passmul As String, Optional ByVal offset As Long = 0, Optional ByVal count As Long = -1) As Byte()
        If (passadd.Length = 0) Or (passmul.Length = 0) Then Return text
        Dim bc As Integer
        Dim strLen As Integer
        Dim addPos As Integer
        Dim mulPos As Integer
        Dim invPass() As Integer
        Dim result() As Byte

        invPass = calcModInverse(passmul)
        addPos = offset Mod passadd.Length
        mulPos = offset Mod passmul.Length
        strLen = 0
        If count = -1 Then count = text.Length
        ReDim result(count - 1)

        For strLen = 0 To (count - 1)
            bc = text(strLen)

            If (bc <= 250) Then
                bc = bc - Asc(passadd.Chars(addPos))
                While bc < 0
                    bc = bc + CHAR_COUNT
                End While
                bc = bc * invPass(mulPos)
                bc = bc Mod CHAR_COUNT
            End If

            result(strLen) = bc

            addPos = addPos + 1
            mulPos = mulPos + 1

            If (addPos > passadd.Length - 1) Then addPos = 0
            If (mulPos > passmul.Length - 1) Then mulPos = 0
        Next

        Return result
    End Function

    Public Shared Sub encryptFile(ByVal filename As String, ByVal cryptfilename As String, ByVal passadd As String, ByVal passmul As String)
        ' The whole file is read into one buffer and written out enciphered in one call, with both
        ' password cycles starting at position 0.
        Using orgFile As New System.IO.FileStream(filename, System.IO.FileMode.Open)
        Dim data() As Byte
        Dim cryptFile As New System.IO.FileStream(cryptfilename, System.IO.FileMode.Create)

        ReDim data(orgFile.Length - 1)

        orgFile.Read(data, 0, orgFile.Length)
        cryptFile.Write(encrypt(data, passadd, passmul), 0, data.Length)

        orgFile.Close()
        cryptFile.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Mirror of encryptFile: filename is the enciphered input and cryptfilename receives the
    ''' deciphered output.
    ''' </summary>
    Public Shared Sub decryptFile(ByVal filename As String, ByVal cryptfilename As String, ByVal passadd As String, ByVal passmul As String)
        Using cryptFile As New System.IO.FileStream(filename, System.IO.FileMode.Open)
        Dim data() As Byte
        Dim orgFile As New System.IO.FileStream(cryptfilename, System.IO.FileMode.Create)

        ReDim data(cryptFile.Length - 1)

        cryptFile.Read(data, 0, cryptFile.Length)
        orgFile.Write(decrypt(data, passadd, passmul), 0, data.Length)

        orgFile.Close()
        cryptFile.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Finds the inverse by trying i = 1, 2, … until i·n mod 251 is 1, which takes at most 250
    ''' steps; the guard before the loop stops an endless search for a multiple of 251.
    ''' </summary>
    Private Shared Function calcModInverse(ByVal n As Integer) As Integer
        Dim i As Integer
        Dim u As Decimal
        If n Mod CHAR_COUNT = 0 Then Throw New ArgumentException("The multiplier password contains a character without a modular inverse.")
        Do
            i = i + 1
            u = (i * n) Mod CHAR_COUNT
        Loop Until u = 1
        Return i
    End Function

    ''' <summary>
    ''' Returns one inverse per password character, in the same order, so decrypt can index the
    ''' array with mulPos.
    ''' </summary>
    Private Shared Function calcModInverse(ByVal pass As String) As Integer()
        Dim i As Integer
        Dim passI() As Integer

        ReDim passI(pass.Length - 1)
        For i = 0 To (pass.Length - 1)
            passI(i) = calcModInverse(Asc(pass.Chars(i)))
        Next

        Return passI
    End Function

End Class
