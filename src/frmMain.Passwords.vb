' Hashes the password box's text four ways and shows each digest: plain SHA-1, plain SHA-256,
' SHA-1 of the password followed by the salt, and PBKDF1 with SHA-1 through Chilkat Crypt2. The
' Chilkat bundle is unlocked before Crypt2 is created. An empty salt box is filled with
' GeneratePassword(8, 8), and that salt is written back to both salt boxes.
Imports System.Security.Cryptography

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub CmdRunPassword_Click(sender As Object, e As EventArgs) Handles CmdRunPassword.Click

        Dim Glob As New Chilkat.Global()
        Dim success As Boolean = Glob.UnlockBundle("YOUR_CHILKAT_UNLOCK_CODE")

        Dim Passwords As String = TxtPasswords.Text
        Dim Salt As String = TxtSALTBasic.Text
        If Salt = "" Then
            Salt = GeneratePassword(8, 8)
        End If
        Dim Buffer As String
        Dim Sha2 As SHA256CryptoServiceProvider
        Dim Sha As SHA1CryptoServiceProvider
        Dim ConBin() As Byte
        Sha = New Security.Cryptography.SHA1CryptoServiceProvider
        Buffer = ""
        ' Encoding.ASCII turns each non-ASCII character into '?' before hashing.
        ConBin = System.Text.Encoding.ASCII.GetBytes(Passwords)
        ConBin = Sha.ComputeHash(ConBin)
        For Each Valore As Byte In ConBin
            ' Each byte becomes two lowercase hex digits, so 10 gives "0a" and ToUpper later makes
            ' it "0A". A 20-byte SHA-1 digest gives 40 characters.
            Buffer = Buffer + Valore.ToString("x2")
        Next
        TxtBasicSha1.Text = Buffer.ToUpper
        'Sha2 SHA256 Conversion
        Sha2 = New Security.Cryptography.SHA256CryptoServiceProvider
        Buffer = ""
        ConBin = System.Text.Encoding.ASCII.GetBytes(Passwords)
        ConBin = Sha2.ComputeHash(ConBin)
        For Each Valore As Byte In ConBin
            Buffer = Buffer + Valore.ToString("x2")
        Next
        TxtBasicSha2.Text = Buffer.ToUpper
        ' The salt is appended after the password, so "abc" with salt "xyz" hashes "abcxyz".
        ConBin = System.Text.Encoding.ASCII.GetBytes(Passwords & Salt)
        ConBin = Sha.ComputeHash(ConBin)
        Buffer = ""
        For Each Valore As Byte In ConBin
            Buffer = Buffer + Valore.ToString("x2")
        Next
        TxtBasicSaltSha1.Text = Buffer.ToUpper
        'now Compute PBKDF1
        Dim pbkdf As New Chilkat.Crypt2()

        Dim Charset As String = "ansi"
        Dim Digest As String = "sha1"
        ' Writing the salt back keeps a generated salt visible, so the salted results can be
        ' reproduced.
        TxtSALTBasic.Text = Salt
        TxtPBKDFSalt.Text = Salt

        ' The up-down control's Decimal value is narrowed to Integer here.
        Dim IterationCount As Integer = NumUpDwnPBKDF.Value
        ' PBKDF1 gives at most one hash's length: 160 bits for SHA-1.
        Dim L As Integer = 160
        Dim Encoder As String = "hex"
        TxtPBKDFSaltSha1.Text = pbkdf.Pbkdf1(Passwords, Charset, Digest, Salt, IterationCount, L, Encoder)
    End Sub

    Private Sub CmdRandomPwd_Click(sender As Object, e As EventArgs) Handles CmdRandomPwd.Click
        TxtPasswords.Text = GeneratePassword(2, 16)
    End Sub

    Private Sub CmdNewSalt_Click(sender As Object, e As EventArgs) Handles CmdNewSalt.Click
        TxtSALTBasic.Text = GeneratePassword(8, 8)
        ' Both salt boxes are kept equal.
        TxtPBKDFSalt.Text = TxtSALTBasic.Text
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
