' Stand-in for the Chilkat library's Crypt2 class: PBKDF1 through .NET's PasswordDeriveBytes.
Imports System.Security.Cryptography
Imports System.Text

Public Class Crypt2

    ''' <summary>
    ''' PBKDF1 (RFC 2898 5.1). PasswordDeriveBytes gives the RFC's bytes up to the hash length.
    ''' </summary>
    Public Function Pbkdf1(ByVal password As String, ByVal charset As String, ByVal hashAlg As String, ByVal salt As String,
                           ByVal iterationCount As Integer, ByVal outputKeyBitLen As Integer, ByVal encodingMode As String) As String
        Dim textEncoding As Encoding = If(charset.ToLower() = "ansi", Encoding.Default, Encoding.GetEncoding(charset))
        Using pdb As New PasswordDeriveBytes(textEncoding.GetBytes(password), textEncoding.GetBytes(salt), hashAlg.ToUpper(), iterationCount)
            Return Encoder.Encode(pdb.GetBytes(outputKeyBitLen \ 8), encodingMode)
        End Using
    End Function

End Class
