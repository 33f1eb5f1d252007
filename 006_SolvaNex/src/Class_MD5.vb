Imports System.Text
Imports System.Security.Cryptography

Public Class Class_MD5

    ''' <summary>
    ''' generate an MD5 checksum for a string
    ''' </summary>
    Public Shared Function ComputeMD5FromString(ByVal str As String) As String
        ' ISO-8859-1 turns each character into exactly one byte, so the hash is taken over that
        ' code page's byte values rather than over UTF-16 text.
        Dim enc As Encoding = Encoding.GetEncoding("iso-8859-1")

        Dim bytesToHash() As Byte = enc.GetBytes(str)
        Dim md5 As New MD5CryptoServiceProvider
        Dim hash() As Byte = md5.ComputeHash(bytesToHash)

        ' The 16-byte MD5 digest is returned as a 24-character Base64 string.
        Return (Convert.ToBase64String(hash))
    End Function

End Class
