' Part of the stand-in for the Chilkat library: the byte encodings its classes take by name.
Imports System.Web
Imports Org.BouncyCastle.Utilities.Encoders

Friend Module Encoder

    Friend Function Encode(ByVal data As Byte(), ByVal encoding As String) As String
        Select Case encoding.ToLower()
            Case "hex" : Return Hex.ToHexString(data).ToUpper()
            Case "url" : Return HttpUtility.UrlEncode(data)
            Case Else : Return Convert.ToBase64String(data)
        End Select
    End Function

    Friend Function Decode(ByVal text As String, ByVal encoding As String) As Byte()
        Select Case encoding.ToLower()
            Case "hex" : Return Hex.Decode(text)
            Case "url" : Return HttpUtility.UrlDecodeToBytes(text)
            Case Else : Return Convert.FromBase64String(text)
        End Select
    End Function

End Module
