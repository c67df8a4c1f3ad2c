' Encrypts text with a TripleDesCrypt keyed by its GetKey string.
Namespace a
Module CryptHelper

    Public Function Encrypt(ByVal text As String) As String
        Dim crypt As New TripleDesCrypt(TripleDesCrypt.GetKey())
        Return crypt.EncryptData(text)

    End Function

End Module
End Namespace
