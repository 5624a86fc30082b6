' Encrypts and decrypts strings with AES, using a key and IV derived from a password by
' Rfc2898DeriveBytes. Each call stores its result in a private field, which the matching read-only
' property returns. Encrypt gives Base64 text, and Decrypt reverses it.
Imports System.Security.Cryptography
Imports System.IO
Public Class StringCrypto
    Private EncryptedString_ As String
    Private DecryptedString_ As String
    ''' <summary>
    ''' KeySize is in bits and must be a size AES accepts (128, 192 or 256), or setting it throws.
    ''' Nothing here catches errors, so on failure EncryptedString keeps its earlier value.
    ''' </summary>
    Public Sub Encrypt(ByVal KeySize As Integer, ByVal InputString As String, ByVal PassWd As String)
        Dim PassByte As Byte() = System.Text.Encoding.UTF8.GetBytes(StringLookup.GetString(""))
        Dim DeriveBytes As New Rfc2898DeriveBytes(PassWd, PassByte)
        Dim CryptoProvider As New AesManaged
        CryptoProvider.KeySize = KeySize
        CryptoProvider.BlockSize = 128
        ' Key bytes are drawn before IV bytes from one derivation, and Decrypt keeps that order.
        ' For example, 256 bits takes 32 key bytes, then 16 IV bytes.
        CryptoProvider.Key = DeriveBytes.GetBytes(CryptoProvider.KeySize \ 8)
        CryptoProvider.IV = DeriveBytes.GetBytes(CryptoProvider.BlockSize \ 8)
        Dim MStream As New MemoryStream()
        Dim CStream As New CryptoStream(MStream, CryptoProvider.CreateEncryptor(), CryptoStreamMode.Write)
        Dim InputStringByte As Byte() = System.Text.Encoding.UTF8.GetBytes(InputString)
        CStream.Write(InputStringByte, 0, InputStringByte.Length)
        ' Writes the padded last block, without which the output would be cut short.
        CStream.FlushFinalBlock()
        CStream.Close()
        EncryptedString_ = Convert.ToBase64String(MStream.ToArray())
        MStream.Close()
        CryptoProvider.Clear()
    End Sub

    ''' <summary>
    ''' Needs the same KeySize and password that Encrypt used.
    ''' </summary>
    Public Sub Decrypt(ByVal KeySize As Integer, ByVal InputString As String, ByVal PassWd As String)
        Dim PassByte As Byte() = System.Text.Encoding.UTF8.GetBytes(StringLookup.GetString(""))
        Dim DeriveBytes As New Rfc2898DeriveBytes(PassWd, PassByte)
        Dim CryptoProvider As New AesManaged
        CryptoProvider.KeySize = KeySize
        CryptoProvider.BlockSize = 128
        CryptoProvider.Key = DeriveBytes.GetBytes(CryptoProvider.KeySize \ 8)
        CryptoProvider.IV = DeriveBytes.GetBytes(CryptoProvider.BlockSize \ 8)
        Dim MStream As New MemoryStream()
        Dim CStream As New CryptoStream(MStream, CryptoProvider.CreateDecryptor(), CryptoStreamMode.Write)
        Try
            Dim InputStringByte As Byte() = Convert.FromBase64String(InputString)
            CStream.Write(InputStringByte, 0, InputStringByte.Length)
            CStream.FlushFinalBlock()
            CStream.Close()
            DecryptedString_ = System.Text.Encoding.UTF8.GetString(MStream.ToArray())
            MStream.Close()
            CryptoProvider.Clear()
        Catch ex As Exception
            DecryptedString_ = StringLookup.GetString("")
            MsgBox(StringLookup.GetString(""), MsgBoxStyle.Critical, StringLookup.GetString(""))
        End Try
    End Sub
    ''' <summary>
    ''' Returns Nothing until Encrypt first succeeds.
    ''' </summary>
    Public ReadOnly Property EncryptedString() As String
        Get
            Return (EncryptedString_)
        End Get
    End Property
    Public ReadOnly Property DecryptedString() As String
        Get
            Return (DecryptedString_)
        End Get
    End Property
End Class
