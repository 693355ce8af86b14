Imports System.IO
Imports System.Text

''' <summary>
''' RSA for the Full_RSA tab over Chilkat.Rsa, which encrypts with either key and decrypts with the
''' other. Texts longer than one block go block by block, one encoded block a line.
''' </summary>
Public Class ChilKatRSA

    Private ReadOnly m_rsa As New Chilkat.Rsa()

    Public Property iKeySize As Integer

    ''' <summary>"Raw Encrypted Text" (Base64, as on the Symmetric tab), "hex", "base64" or "url".</summary>
    Public Property OutputStringType As String

    Public Property PrivateKey As String

    Public Property PublicKey As String

    Public Sub Generate_KeySet(ByVal sKeySize As String)
        m_rsa.GenerateKey(CInt(sKeySize))
        PrivateKey = m_rsa.ExportPrivateKey()
        PublicKey = m_rsa.ExportPublicKey()
    End Sub

    Public Function Encrypt_Plain_Text(ByVal sPlainText As String, ByVal sKey As String, ByVal bUsePrivateKey As Boolean) As String
        If Not Load_Key(sKey, bUsePrivateKey) Then Return m_rsa.LastErrorText
        Dim lstBlocks As New List(Of String)
        For Each bytBlock As Byte() In RSA.Split_Blocks(Encoding.UTF8.GetBytes(sPlainText), iKeySize \ 8 - 11)
            Dim sBlock As String = m_rsa.EncryptBytesENC(bytBlock, bUsePrivateKey)
            If sBlock Is Nothing Then Return m_rsa.LastErrorText
            lstBlocks.Add(sBlock)
        Next
        Return String.Join(Environment.NewLine, lstBlocks)
    End Function

    ''' <summary>
    ''' A key that does not match or the wrong output type returns the error's text instead of the
    ''' plain text.
    ''' </summary>
    Public Function Decrypt_Cipher_Text(ByVal sCipherText As String, ByVal sKey As String, ByVal bUsePrivateKey As Boolean) As String
        If Not Load_Key(sKey, bUsePrivateKey) Then Return m_rsa.LastErrorText
        Using msPlain As New MemoryStream()
            For Each sLine As String In sCipherText.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim bytBlock As Byte() = m_rsa.DecryptBytesENC(sLine, bUsePrivateKey)
                If bytBlock Is Nothing Then Return m_rsa.LastErrorText
                msPlain.Write(bytBlock, 0, bytBlock.Length)
            Next
            Return Encoding.UTF8.GetString(msPlain.ToArray())
        End Using
    End Function

    Private Function Load_Key(ByVal sKey As String, ByVal bUsePrivateKey As Boolean) As Boolean
        m_rsa.EncodingMode = If(OutputStringType = "Raw Encrypted Text", "base64", OutputStringType)
        If bUsePrivateKey Then Return m_rsa.ImportPrivateKey(sKey)
        Return m_rsa.ImportPublicKey(sKey)
    End Function

End Class
