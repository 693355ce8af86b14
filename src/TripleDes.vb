Imports System.Security.Cryptography

''' <summary>
''' Triple DES for the Symmetric tab: CBC with PKCS7 padding and the form's 8-byte DES IV. The key
''' is the first 24 bytes of the SHA-256 of the key text, and the cipher text is Base64.
''' </summary>
Public Class TripleDes

    Private ReadOnly m_sKey As String
    Private ReadOnly m_bytIV As Byte()

    Public Sub New(ByVal sKey As String, ByVal bytIV As Byte())
        m_sKey = sKey
        m_bytIV = bytIV
    End Sub

    Public Function Encrypt(ByVal sPlainText As String) As String
        Return Encrypt_Text(Create_Des(), sPlainText)
    End Function

    Public Function Decrypt(ByVal sCipherText As String) As String
        Return Decrypt_Text(Create_Des(), sCipherText)
    End Function

    Private Function Create_Des() As TripleDESCryptoServiceProvider
        Dim des As New TripleDESCryptoServiceProvider()
        des.Key = Key_Bytes(m_sKey, 24)
        des.IV = m_bytIV
        Return des
    End Function

End Class
