Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' RSA for the DoT_NET_RSA tab over .NET's RSACryptoServiceProvider, PKCS#1 v1.5, with the keys as
''' .NET XML. Texts longer than one block go block by block. .NET always encrypts with the public
''' part of a key and can decrypt only with the private part.
''' </summary>
Public Class RSA

    Private m_iKeySize As Integer

    Public WriteOnly Property SetKeySize As Integer
        Set(ByVal value As Integer)
            m_iKeySize = value
        End Set
    End Property

    Public Property PrivateKey As String

    Public Property PublicKey As String

    Public Sub RSAKeyGen()
        Using rsaKey As New RSACryptoServiceProvider(m_iKeySize)
            PrivateKey = rsaKey.ToXmlString(True)
            PublicKey = rsaKey.ToXmlString(False)
        End Using
    End Sub

    Public Function Encrypt_Text(ByVal sPlainText As String, ByVal sKeyXml As String) As String
        Using rsaKey As New RSACryptoServiceProvider()
            rsaKey.FromXmlString(sKeyXml)
            Dim iBlockLen As Integer = rsaKey.ExportParameters(False).Modulus.Length - 11
            Return Convert.ToBase64String(Process_Blocks(Encoding.UTF8.GetBytes(sPlainText), iBlockLen,
                                                         Function(bytBlock) rsaKey.Encrypt(bytBlock, False)))
        End Using
    End Function

    ''' <summary>
    ''' A public key alone, a key that does not match or a damaged cipher returns the error's
    ''' message instead of the plain text.
    ''' </summary>
    Public Function Decrypt_Cipher(ByVal sCipherText As String, ByVal sKeyXml As String) As String
        Try
            Using rsaKey As New RSACryptoServiceProvider()
                rsaKey.FromXmlString(sKeyXml)
                Dim iBlockLen As Integer = rsaKey.ExportParameters(False).Modulus.Length
                Return Encoding.UTF8.GetString(Process_Blocks(Convert.FromBase64String(sCipherText), iBlockLen,
                                                              Function(bytBlock) rsaKey.Decrypt(bytBlock, False)))
            End Using
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Private Function Process_Blocks(ByVal bytData As Byte(), ByVal iBlockLen As Integer, ByVal fnBlock As Func(Of Byte(), Byte())) As Byte()
        Using msOut As New MemoryStream()
            For Each bytBlock As Byte() In Split_Blocks(bytData, iBlockLen)
                Dim bytOut As Byte() = fnBlock(bytBlock)
                msOut.Write(bytOut, 0, bytOut.Length)
            Next
            Return msOut.ToArray()
        End Using
    End Function

    ''' <summary>The bytes in blocks of iBlockLen, the last one shorter where they do not fill it.</summary>
    Friend Shared Function Split_Blocks(ByVal bytData As Byte(), ByVal iBlockLen As Integer) As List(Of Byte())
        Dim lstBlocks As New List(Of Byte())
        For iPos As Integer = 0 To bytData.Length - 1 Step iBlockLen
            Dim bytBlock(Math.Min(iBlockLen, bytData.Length - iPos) - 1) As Byte
            Array.Copy(bytData, iPos, bytBlock, 0, bytBlock.Length)
            lstBlocks.Add(bytBlock)
        Next
        Return lstBlocks
    End Function

End Class
