' Stand-in for the Chilkat library's CertChain class.
Public Class CertChain

    Private ReadOnly m_certs As New List(Of Cert)

    Friend Sub New(ByVal cert As Cert)
        m_certs.Add(cert)
    End Sub

    Public ReadOnly Property NumCerts As Integer
        Get
            Return m_certs.Count
        End Get
    End Property

    Public Function GetCert(ByVal index As Integer) As Cert
        If index >= m_certs.Count Then Return Nothing
        Return m_certs(index)
    End Function

End Class
