Imports System.Security.Cryptography

''' <summary>
''' AES (Rijndael with its 128-bit block) for the Symmetric tab: CBC with PKCS7 padding. The key is
''' the SHA-256 of the key text, all 32 bytes, and the cipher text is Base64.
''' </summary>
Public Class Rijndael

    Public Function EncryptString128Bit(ByVal sPlainText As String, ByVal sKey As String, ByVal bytIV As Byte()) As String
        Return Encrypt_Text(Create_Aes(sKey, bytIV), sPlainText)
    End Function

    Public Function DecryptString128Bit(ByVal sCipherText As String, ByVal sKey As String, ByVal bytIV As Byte()) As String
        Return Decrypt_Text(Create_Aes(sKey, bytIV), sCipherText)
    End Function

    Private Function Create_Aes(ByVal sKey As String, ByVal bytIV As Byte()) As Aes
        Dim aesAlg As Aes = Aes.Create()
        aesAlg.Key = Key_Bytes(sKey, 32)
        aesAlg.IV = bytIV
        Return aesAlg
    End Function

End Class
