' Encrypts and decrypts strings with Triple DES, passing ciphertext around as Base64 text. The
' constructor derives the key and IV from hashes once, and both directions reuse that provider, so
' DecryptData reverses only output made with the same key string. Text bytes are UTF-16 on both
' sides.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Namespace a
Class TripleDesCrypt

    Private tripleDes As New TripleDESCryptoServiceProvider

    Public Sub New(ByVal key As String)

        tripleDes.Key = TruncateHash(key, tripleDes.KeySize \ 8)
        tripleDes.IV = TruncateHash("", tripleDes.BlockSize \ 8)

    End Sub

    Private Function TruncateHash(ByVal key As String, ByVal length As Integer) As Byte()
        Dim sha As New SHA1CryptoServiceProvider
        Dim buffer As Byte()
        buffer = Encoding.Unicode.GetBytes(key)
        Dim rgbHash As Byte() = sha.ComputeHash(buffer)
        ' ReDim Preserve cuts or zero-pads the 20-byte SHA-1 hash: the 24 bytes for the default
        ' 192-bit key get four trailing zeros, and the 8 bytes for the IV keep only the first
        ' eight.
        ReDim Preserve rgbHash(length - 1)
        Return rgbHash
    End Function

    Public Function EncryptData(ByVal plainText As String) As String
        Dim encStream As CryptoStream
        Dim plainBytes As Byte() = Encoding.Unicode.GetBytes(plainText)
        Dim stream As New MemoryStream
        encStream = New CryptoStream(stream, tripleDes.CreateEncryptor(), CryptoStreamMode.Write)
        encStream.Write(plainBytes, 0, plainBytes.Length)
        ' FlushFinalBlock pads and writes the last block, which would otherwise be missing from
        ' the output.
        encStream.FlushFinalBlock()
        Return Convert.ToBase64String(stream.ToArray())
    End Function

    Public Function DecryptData(ByVal encryptedText As String) As String

        Dim decStream As CryptoStream
        Dim encryptedBytes As Byte() = Convert.FromBase64String(encryptedText)
        Dim memorystream As New MemoryStream
        decStream = New CryptoStream(memorystream, tripleDes.CreateDecryptor(), CryptoStreamMode.Write)
        decStream.Write(encryptedBytes, 0, encryptedBytes.Length)
        decStream.FlushFinalBlock()
        Return Encoding.Unicode.GetString(memorystream.ToArray())
    End Function

    Public Shared Function GetKey() As String
        Dim bytes As Byte() = Encoding.UTF8.GetBytes("KEY_PLACEHOLDER")
        Return Convert.ToBase64String(bytes)
    End Function
End Class
End Namespace
