' Stand-in for the Chilkat library's Rsa class: keys held in .NET's RSACryptoServiceProvider, and
' PKCS#1 v1.5 through BouncyCastle, which encrypts with either key and decrypts with the other.
Imports System.Security.Cryptography
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.Crypto.Encodings
Imports Org.BouncyCastle.Crypto.Engines
Imports Org.BouncyCastle.Security

Public Class Rsa

    Private m_key As RSACryptoServiceProvider

    Public Property EncodingMode As String = "base64"

    Public Property LastErrorText As String = ""

    Public Function GenerateKey(ByVal numBits As Integer) As Boolean
        Try
            m_key = New RSACryptoServiceProvider(numBits)
            ' The key is made when it is first used, so a size that .NET refuses fails here.
            m_key.ExportParameters(True)
            Return True
        Catch ex As Exception
            LastErrorText = ex.Message
            Return False
        End Try
    End Function

    Public Function ExportPrivateKey() As String
        Return m_key.ToXmlString(True)
    End Function

    Public Function ExportPublicKey() As String
        Return m_key.ToXmlString(False)
    End Function

    Public Function ImportPrivateKey(ByVal xml As String) As Boolean
        Return ImportKey(xml)
    End Function

    Public Function ImportPublicKey(ByVal xml As String) As Boolean
        Return ImportKey(xml)
    End Function

    ''' <summary>Takes the XML's key as it is: a public key alone fails when the private key is used.</summary>
    Private Function ImportKey(ByVal xml As String) As Boolean
        Try
            m_key = New RSACryptoServiceProvider()
            m_key.FromXmlString(xml)
            Return True
        Catch ex As Exception
            LastErrorText = ex.Message
            Return False
        End Try
    End Function

    Public Function EncryptBytesENC(ByVal data As Byte(), ByVal bUsePrivateKey As Boolean) As String
        Try
            Return Encoder.Encode(Process(True, data, bUsePrivateKey), EncodingMode)
        Catch ex As Exception
            LastErrorText = ex.Message
            Return Nothing
        End Try
    End Function

    Public Function DecryptBytesENC(ByVal str As String, ByVal bUsePrivateKey As Boolean) As Byte()
        Try
            Return Process(False, Encoder.Decode(str, EncodingMode), bUsePrivateKey)
        Catch ex As Exception
            LastErrorText = ex.Message
            Return Nothing
        End Try
    End Function

    Private Function Process(ByVal forEncryption As Boolean, ByVal data As Byte(), ByVal bUsePrivateKey As Boolean) As Byte()
        Dim cipher As New Pkcs1Encoding(New RsaEngine())
        If bUsePrivateKey Then
            cipher.Init(forEncryption, DotNetUtilities.GetRsaKeyPair(m_key).Private)
        Else
            cipher.Init(forEncryption, DotNetUtilities.GetRsaPublicKey(m_key))
        End If
        Return cipher.ProcessBlock(data, 0, data.Length)
    End Function

End Class
