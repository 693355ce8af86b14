Imports System.IO
Imports Org.BouncyCastle.Bcpg
Imports Org.BouncyCastle.Bcpg.OpenPgp
Imports Org.BouncyCastle.Crypto.Generators
Imports Org.BouncyCastle.Crypto.Parameters
Imports Org.BouncyCastle.Math
Imports Org.BouncyCastle.Security

Public Class PgpTests

    <Fact>
    Public Sub Generate_RSA_Certificate_shows_the_keys_or_why_not()
        Using form As frmMain = Open_Tab("PGP")
            form.CmbPGPBits.Text = "1024"
            form.ChkEncryptRSA.Checked = True
            form.txtPGPPassword.Text = "pem password"
            form.cmdGenRSACert.PerformClick()
            Dim sPem As String = form.txtencryptedRSAPEM.Text
            Assert.StartsWith("-----BEGIN ENCRYPTED PRIVATE KEY-----", sPem)
            Assert.Equal(sPem, File.ReadAllText("C:\temp\MyPriv.pem"))
            ' The PEM opens with its password and holds the private half of the public key shown.
            Dim pemContent As Byte() = New Org.BouncyCastle.Utilities.IO.Pem.PemReader(New StringReader(sPem)).ReadPemObject().Content
            Dim key As RsaKeyParameters = DirectCast(PrivateKeyFactory.DecryptKey("pem password".ToCharArray(), pemContent), RsaKeyParameters)
            Dim publicKey As New Security.Cryptography.RSACryptoServiceProvider()
            publicKey.FromXmlString(form.txtPublicRSA.Text)
            Assert.Equal(New BigInteger(1, publicKey.ExportParameters(False).Modulus), key.Modulus)

            form.ChkEncryptRSA.Checked = False
            form.cmdGenRSACert.PerformClick()
            Assert.StartsWith("<RSAKeyValue>", form.txtencryptedRSAPEM.Text)
            Assert.Contains("<D>", form.txtencryptedRSAPEM.Text)

            form.ChkEncryptRSA.Checked = True
            form.txtPGPPassword.Text = ""
            form.cmdGenRSACert.PerformClick()
            Assert.Equal("Must enter a password", form.txtencryptedRSAPEM.Text)

            form.CmbPGPBits.Text = "128"
            form.cmdGenRSACert.PerformClick()
            Assert.StartsWith("Error on Gen RSA Keys: ", form.txtencryptedRSAPEM.Text)
        End Using
    End Sub

    Private Shared Function New_Key_Ring(ByVal sPassPhrase As String) As PgpSecretKeyRing
        Dim generator As New RsaKeyPairGenerator()
        generator.Init(New RsaKeyGenerationParameters(BigInteger.ValueOf(65537), New SecureRandom(), 1024, 12))
        Dim keyPair As New PgpKeyPair(PublicKeyAlgorithmTag.RsaGeneral, generator.GenerateKeyPair(), DateTime.UtcNow)
        Return New PgpKeyRingGenerator(PgpSignature.PositiveCertification, keyPair, "test <test@localhost>",
                                       SymmetricKeyAlgorithmTag.Aes256, sPassPhrase.ToCharArray(), True, Nothing, Nothing,
                                       New SecureRandom()).GenerateSecretKeyRing()
    End Function

    Private Shared Sub Encrypt_File(ByVal bytPlain As Byte(), ByVal publicKey As PgpPublicKey, ByVal sPath As String)
        Using fileOut As Stream = File.Create(sPath), armored As New ArmoredOutputStream(fileOut)
            Dim encryptor As New PgpEncryptedDataGenerator(SymmetricKeyAlgorithmTag.Aes256, True, New SecureRandom())
            encryptor.AddMethod(publicKey)
            Using encrypted As Stream = encryptor.Open(armored, New Byte(4095) {})
                Dim compressor As New PgpCompressedDataGenerator(CompressionAlgorithmTag.Zip)
                Using compressed As Stream = compressor.Open(encrypted)
                    Using literal As Stream = New PgpLiteralDataGenerator().Open(compressed, PgpLiteralData.Binary, "plain.txt", bytPlain.Length, DateTime.UtcNow)
                        literal.Write(bytPlain, 0, bytPlain.Length)
                    End Using
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PGPBounce_Decrypt_opens_a_file_sent_to_its_key_ring_only()
        Dim keyRing As PgpSecretKeyRing = New_Key_Ring("<passwoid>")
        Dim otherKey As PgpPublicKey = New_Key_Ring("other").GetPublicKey()
        Using fileOut As Stream = File.Create("C:\KEYS\Private.asc"), armored As New ArmoredOutputStream(fileOut)
            keyRing.Encode(armored)
        End Using
        Dim bytPlain As Byte() = Text.Encoding.UTF8.GetBytes("first line" & vbLf & "second line" & vbLf & "third line" & vbLf)
        Encrypt_File(bytPlain, keyRing.GetPublicKey(), "message.asc")
        File.Delete("plain.out")
        Assert.True(New PGPBounce().Decrypt("message.asc", "plain.out"))
        Assert.Equal(bytPlain, File.ReadAllBytes("plain.out"))

        ' Decrypt has closed the file it read, so it can be written again.
        Encrypt_File(bytPlain, otherKey, "message.asc")
        Assert.False(New PGPBounce().Decrypt("message.asc", "other.out"))
        Assert.False(File.Exists("other.out"))
    End Sub

End Class
