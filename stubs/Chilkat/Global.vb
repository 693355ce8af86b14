' Stand-in for the Chilkat library's Global class. No licence is granted here.
Public Class [Global]

    Public Function UnlockBundle(ByVal unlockCode As String) As Boolean
        Return False
    End Function

End Class
