Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' What the Rijndael and TripleDes classes share: the key bytes from the key text, and text through
''' the cipher to Base64 and back.
''' </summary>
Friend Module SymmetricText

    ''' <summary>The first iKeyLen bytes of the SHA-256 of the key text.</summary>
    Friend Function Key_Bytes(ByVal sKey As String, ByVal iKeyLen As Integer) As Byte()
        Using sha As SHA256 = SHA256.Create()
            Dim bytKey As Byte() = sha.ComputeHash(Encoding.UTF8.GetBytes(sKey))
            Array.Resize(bytKey, iKeyLen)
            Return bytKey
        End Using
    End Function

    Friend Function Encrypt_Text(ByVal alg As SymmetricAlgorithm, ByVal sPlainText As String) As String
        Using alg
            Dim bytPlain As Byte() = Encoding.UTF8.GetBytes(sPlainText)
            Return Convert.ToBase64String(alg.CreateEncryptor().TransformFinalBlock(bytPlain, 0, bytPlain.Length))
        End Using
    End Function

    ''' <summary>
    ''' A wrong key or IV, or damaged text, returns the error's message instead of the plain text.
    ''' </summary>
    Friend Function Decrypt_Text(ByVal alg As SymmetricAlgorithm, ByVal sCipherText As String) As String
        Try
            Using alg
                Dim bytCipher As Byte() = Convert.FromBase64String(sCipherText)
                Return Encoding.UTF8.GetString(alg.CreateDecryptor().TransformFinalBlock(bytCipher, 0, bytCipher.Length))
            End Using
        Catch ex As CryptographicException
            Return ex.Message
        Catch ex As FormatException
            Return ex.Message
        End Try
    End Function

End Module
