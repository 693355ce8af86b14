' Stand-in for the Chilkat library's PrivateKey class: an RSA key written as PKCS#8 by BouncyCastle.
Imports System.IO
Imports System.Security.Cryptography
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.OpenSsl
Imports Org.BouncyCastle.Security

Public Class PrivateKey

    Private m_key As AsymmetricKeyParameter

    Public Function LoadXml(ByVal xml As String) As Boolean
        Try
            Dim key As New RSACryptoServiceProvider()
            key.FromXmlString(xml)
            m_key = DotNetUtilities.GetRsaKeyPair(key).Private
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function GetPkcs8EncryptedPem(ByVal password As String) As String
        Dim generator As New Pkcs8Generator(m_key, Pkcs8Generator.PbeSha1_3DES)
        generator.Password = password.ToCharArray()
        Using writer As New StringWriter()
            Dim pem As New PemWriter(writer)
            pem.WriteObject(generator)
            Return writer.ToString()
        End Using
    End Function

End Class
