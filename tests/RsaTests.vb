Imports System.IO

Public Class RsaTests

    <Fact>
    Public Sub DotNet_RSA_decrypts_with_the_private_key_only()
        Using form As frmMain = Open_Tab("DoT_NET_RSA")
            form.cmbRSAKeySize.Text = "512"
            form.cmdGenRSAKeys.PerformClick()
            Assert.Contains("<D>", form.txtRSAPrivateKey.Text)
            Assert.DoesNotContain("<D>", form.txtRSAPublicKey.Text)
            Assert.Equal("Public Key (Len: " & form.txtRSAPublicKey.Text.Length & ")", form.lblPublicKey.Text)
            form.CmdDotNet3.PerformClick()
            Dim sText As String = form.txtRSAPlainText.Text

            form.cmdEncryptwPublicKey.PerformClick()
            form.cmdDecryptwPrivateKey.PerformClick()
            Assert.Equal(sText, form.txtRSAPlainText.Text)

            ' .NET encrypts with the public part of the private key, and cannot decrypt with a public key.
            form.cmdEncryptwPrivateKey.PerformClick()
            form.cmdDecryptwPublicKey.PerformClick()
            Assert.NotEqual(sText, form.txtRSAPlainText.Text)
            Assert.NotEqual("Decrypting with Public Key", form.txtRSAPlainText.Text)
            form.txtRSAPlainText.Text = "x"
            form.cmdDecryptwPrivateKey.PerformClick()
            Assert.Equal(sText, form.txtRSAPlainText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Full_RSA_encrypts_with_either_key_and_decrypts_with_the_other_in_every_output_type()
        Using form As frmMain = Open_Tab("Full_RSA")
            form.cmbFullRSAKeySize.Text = "1024"
            form.cmdFullRSAGenerate.PerformClick()
            form.CmdTextFullRSA3.PerformClick()
            Dim sText As String = form.txtFullRSAPlainText.Text
            For Each sType As String In form.cmbFullRsaTypeOutput.Items
                form.cmbFullRsaTypeOutput.Text = sType
                form.cmdFullRSAEncryptwPublic.PerformClick()
                form.txtFullRSAPlainText.Text = ""
                form.cmdFullRsaDecryptwPrivate.PerformClick()
                Assert.Equal(sText, form.txtFullRSAPlainText.Text)

                form.cmdFullRsaEncryptwPrivate.PerformClick()
                form.txtFullRSAPlainText.Text = ""
                form.cmdFullRsaDecryptwPublic.PerformClick()
                Assert.Equal(sText, form.txtFullRSAPlainText.Text)
            Next

            ' A new key pair does not decrypt what the old one encrypted.
            form.cmdFullRSAEncryptwPublic.PerformClick()
            Dim sCipher As String = form.txtFullRSACipher.Text
            form.cmdFullRSAGenerate.PerformClick()
            form.txtFullRSACipher.Text = sCipher
            form.cmdFullRsaDecryptwPrivate.PerformClick()
            Assert.NotEqual(sText, form.txtFullRSAPlainText.Text)
            Assert.NotEqual("Decrypting...", form.txtFullRSAPlainText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Full_RSA_Load_Keys_reads_both_key_files_and_Clear_All_empties_them()
        Using form As frmMain = Open_Tab("Full_RSA")
            File.WriteAllText(Path.Combine("C:\KEYS", "FullRSAPublic.key"), "public key text")
            File.WriteAllText(Path.Combine("C:\KEYS", "FullRSAPrivate.key"), "private key text")
            form.cmdLoadFullRSAKeys.PerformClick()
            Assert.Equal("public key text", form.txtFullRSAPublic.Text)
            Assert.Equal("private key text", form.txtFullRSAPrivate.Text)
            form.cmdClearFullRsaAll.PerformClick()
            Assert.Equal("", form.txtFullRSAPublic.Text)
            Assert.Equal("", form.txtFullRSAPrivate.Text)
        End Using
    End Sub

End Class
