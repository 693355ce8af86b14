' Stand-in for the Chilkat library's Cert class: a certificate file read by BouncyCastle.
Imports System.IO
Imports Org.BouncyCastle.X509

Public Class Cert

    Private m_cert As X509Certificate

    Public Property LastMethodSuccess As Boolean

    ''' <summary>Reads a DER or PEM certificate; False for a file that holds none.</summary>
    Public Function LoadFromFile(ByVal path As String) As Boolean
        Try
            m_cert = New X509CertificateParser().ReadCertificate(File.ReadAllBytes(path))
        Catch ex As Exception
            m_cert = Nothing
        End Try
        Return m_cert IsNot Nothing
    End Function

    ''' <summary>The chain this stand-in can build holds the certificate alone.</summary>
    Public Function GetCertChain() As CertChain
        LastMethodSuccess = m_cert IsNot Nothing
        If Not LastMethodSuccess Then Return Nothing
        Return New CertChain(Me)
    End Function

End Class
