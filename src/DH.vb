''' <summary>
''' Diffie-Hellman for the DH tab over Chilkat.Dh: two parties on the known prime of one index each
''' make a private value and send E, and each finds the shared K from the other's E.
''' </summary>
Public Class DH

    ''' <summary>Bits of each party's random private value.</summary>
    Private Const mc_PrivateBits As Integer = 256

    Private ReadOnly m_iPrimeIndex As Integer

    Public Property processoutput As String

    Public Sub New(ByVal iPrimeIndex As Integer)
        m_iPrimeIndex = iPrimeIndex
    End Sub

    Public Sub CalcDHValues()
        Dim dhAlice As New Chilkat.Dh()
        Dim dhBob As New Chilkat.Dh()
        dhAlice.UseKnownPrime(m_iPrimeIndex)
        dhBob.UseKnownPrime(m_iPrimeIndex)
        Dim sEAlice As String = dhAlice.CreateE(mc_PrivateBits)
        Dim sEBob As String = dhBob.CreateE(mc_PrivateBits)
        Dim sKAlice As String = dhAlice.FindK(sEBob)
        Dim sKBob As String = dhBob.FindK(sEAlice)

        processoutput = "Prime Index: " & m_iPrimeIndex & Environment.NewLine
        processoutput &= "Prime Size: " & dhAlice.P.Length * 4 & " bits" & Environment.NewLine
        processoutput &= "P: " & dhAlice.P & Environment.NewLine
        processoutput &= "G: " & dhAlice.G & Environment.NewLine
        processoutput &= "Alice E: " & sEAlice & Environment.NewLine
        processoutput &= "Bob E: " & sEBob & Environment.NewLine
        processoutput &= "Alice K: " & sKAlice & Environment.NewLine
        processoutput &= "Bob K: " & sKBob & Environment.NewLine
        processoutput &= "K Values Match: " & (sKAlice = sKBob)
    End Sub

End Class
