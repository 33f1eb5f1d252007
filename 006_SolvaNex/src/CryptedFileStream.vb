''' <summary>
''' FileStream that enciphers on the way in and deciphers on the way out through Crypt's byte
''' cipher, so stream readers and writers layered on it see plain bytes while the file holds
''' enciphered ones. Each override passes the file position of its bytes as the cipher offset. This
''' ties every byte's password phase to where it sits in the file and lets reading start anywhere.
''' The defaults Chr(0) and Chr(1) add 0 and multiply by 1, so a stream opened without passwords
''' leaves bytes as they are.
''' </summary>
Public Class CryptedFileStream
    Inherits System.IO.FileStream

    Private propPassMul As String
    Private propPassAdd As String

    ''' <summary>
    ''' Like PasswordAdd, this takes effect on the next read or write; bytes already in the file
    ''' keep the password they were written with.
    ''' </summary>
    Public WriteOnly Property PasswordMul
        Set(ByVal value)
            Me.propPassMul = value
        End Set
    End Property

    Public WriteOnly Property PasswordAdd
        Set(ByVal value)
            Me.propPassAdd = value
        End Set
    End Property

    ''' <summary>
    ''' Each constructor opens the file as the matching FileStream constructor does, then stores the
    ''' two passwords.
    ''' </summary>
    Public Sub New(ByVal path As String, ByVal mode As System.IO.FileMode, Optional ByVal passAdd As String = Chr(0), Optional ByVal passMul As String = Chr(1))
        MyBase.New(path, mode)
        Me.propPassAdd = passAdd
        Me.propPassMul = passMul
    End Sub

    Public Sub New(ByVal path As String, ByVal mode As System.IO.FileMode, ByVal access As System.IO.FileAccess, Optional ByVal passAdd As String = Chr(0), Optional ByVal passMul As String = Chr(1))
        MyBase.New(path, mode, access)
        Me.propPassAdd = passAdd
        Me.propPassMul = passMul
    End Sub

    Public Sub New(ByVal path As String, ByVal mode As System.IO.FileMode, ByVal access As System.IO.FileAccess, ByVal share As System.IO.FileShare, Optional ByVal passAdd As String = Chr(0), Optional ByVal passMul As String = Chr(1))
        MyBase.New(path, mode, access, share)
        Me.propPassAdd = passAdd
        Me.propPassMul = passMul
    End Sub

    Public Sub New(ByVal path As String, ByVal mode As System.IO.FileMode, ByVal access As System.IO.FileAccess, ByVal share As System.IO.FileShare, ByVal bufferSize As Integer, ByVal useAsync As Boolean, Optional ByVal passAdd As String = Chr(0), Optional ByVal passMul As String = Chr(1))
        MyBase.New(path, mode, access, share, bufferSize, useAsync)
        Me.propPassAdd = passAdd
        Me.propPassMul = passMul
    End Sub

    Public Sub New(ByVal handle As IntPtr, ByVal access As System.IO.FileAccess, Optional ByVal passAdd As String = Chr(0), Optional ByVal passMul As String = Chr(1))
        MyBase.New(handle, access)
        Me.propPassAdd = passAdd
        Me.propPassMul = passMul
    End Sub

    Public Sub New(ByVal handle As IntPtr, ByVal access As System.IO.FileAccess, ByVal ownsHandle As Boolean, Optional ByVal passAdd As String = Chr(0), Optional ByVal passMul As String = Chr(1))
        MyBase.New(handle, access, ownsHandle)
        Me.propPassAdd = passAdd
        Me.propPassMul = passMul
    End Sub

    Public Sub New(ByVal handle As IntPtr, ByVal access As System.IO.FileAccess, ByVal ownsHandle As Boolean, ByVal bufferSize As Integer, ByVal isAsync As Boolean, Optional ByVal passAdd As String = Chr(0), Optional ByVal passMul As String = Chr(1))
        MyBase.New(handle, access, ownsHandle, bufferSize, isAsync)
        Me.propPassAdd = passAdd
        Me.propPassMul = passMul
    End Sub

    Public Overloads Overrides Function Read(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer) As Integer
        ' After the base read, Position has advanced by iTemp, so Position - iTemp is the file
        ' offset of the first byte read. For example, 20 bytes ending at position 100 are
        ' deciphered with phase 80.
        Dim iTemp As Integer = MyBase.Read(buffer, offset, count)
        If iTemp > 0 Then
            Crypt.decrypt(buffer, Me.propPassAdd, Me.propPassMul, Me.Position - iTemp, iTemp).CopyTo(buffer, offset)
        End If
        Return iTemp
    End Function

    Public Overloads Overrides Function ReadByte() As Integer
        Dim buffer(0) As Byte
        buffer(0) = MyBase.ReadByte

        ' Position - 1 is the offset of the byte just read, and count -1 covers the one-element
        ' array.
        buffer = Crypt.decrypt(buffer, Me.propPassAdd, Me.propPassMul, Me.Position - 1, -1)

        ReadByte = buffer(0)
    End Function

    Public Overloads Overrides Sub Write(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
        Dim temp() As Byte


        ' Position is where the bytes are about to land, which is the same offset Read later uses
        ' to decipher them.
        temp = Crypt.encrypt(buffer, Me.propPassAdd, Me.propPassMul, Me.Position)

        MyBase.Write(temp, offset, count)
    End Sub

    Public Overloads Overrides Sub WriteByte(ByVal value As Byte)
        Dim buffer(0) As Byte

        buffer(0) = value
        buffer = Crypt.encrypt(buffer, Me.propPassAdd, Me.propPassMul, Me.Position)

        MyBase.WriteByte(buffer(0))
    End Sub
End Class
