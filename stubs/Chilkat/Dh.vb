' Stand-in for the Chilkat library's Dh class: Diffie-Hellman on the known primes of RFC 2409
' and RFC 3526, taken from BouncyCastle.
Imports Org.BouncyCastle.Crypto.Agreement
Imports Org.BouncyCastle.Crypto.Parameters
Imports Org.BouncyCastle.Math
Imports Org.BouncyCastle.Security

Public Class Dh

    Private Shared ReadOnly s_knownPrimes As DHParameters() = {
        DHStandardGroups.rfc2409_768, DHStandardGroups.rfc2409_1024, DHStandardGroups.rfc3526_1536,
        DHStandardGroups.rfc3526_2048, DHStandardGroups.rfc3526_3072, DHStandardGroups.rfc3526_4096,
        DHStandardGroups.rfc3526_6144, DHStandardGroups.rfc3526_8192}

    Private m_params As DHParameters
    Private m_x As BigInteger

    ''' <summary>Index 1 to 8: the 768- and 1024-bit Oakley groups, then the 1536- to 8192-bit MODP groups.</summary>
    Public Sub UseKnownPrime(ByVal index As Integer)
        m_params = s_knownPrimes(index - 1)
    End Sub

    Public ReadOnly Property P As String
        Get
            Return m_params.P.ToString(16).ToUpper()
        End Get
    End Property

    Public ReadOnly Property G As Integer
        Get
            Return m_params.G.IntValue
        End Get
    End Property

    ''' <summary>Makes a random private value of numBits bits and returns E = G^x mod P in hex.</summary>
    Public Function CreateE(ByVal numBits As Integer) As String
        m_x = New BigInteger(numBits, New SecureRandom())
        Return m_params.G.ModPow(m_x, m_params.P).ToString(16).ToUpper()
    End Function

    ''' <summary>The shared secret K = E^x mod P in hex, from the other party's E.</summary>
    Public Function FindK(ByVal e As String) As String
        Return New BigInteger(e, 16).ModPow(m_x, m_params.P).ToString(16).ToUpper()
    End Function

End Class
