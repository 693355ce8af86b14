''' <summary>
''' Exercises the symmetric tab of frmMain by clicking its buttons and then checks its text boxes.
''' Each test opens a fresh form with Open_Tab and fills the plain text with a sample-text button.
''' It encrypts through the Encrypt helper and then decrypts. Clipboard copying is unchecked unless
''' the clipboard is being tested.
''' </summary>
Public Class SymmetricTests

    ''' <summary>
    ''' Sets the key box and clicks Encrypt, returning whatever the cipher box then holds, which
    ''' stays empty when encryption is refused.
    ''' </summary>
    Private Shared Function Encrypt(ByVal form As frmMain, ByVal sPassword As String) As String
        form.txtSymmetricKey.Text = sPassword
        form.cmdEncrypt.PerformClick()
        Return form.txtSymetricCipherText.Text
    End Function

    ''' <summary>
    ''' Index 0 of the algorithm combo is Rijndael and 1 is Triple DES, so row (1, 2, 2) runs Triple
    ''' DES with passes index 2 and output type index 2.
    ''' </summary>
    <Theory>
    <InlineData(0, 2, 1)>
    <InlineData(1, 2, 2)>
    <InlineData(1, 0, 0)>
    Public Sub Encrypt_then_decrypt_gives_the_text_back(ByVal iAlg As Integer, ByVal iPasses As Integer, ByVal iOutput As Integer)
        Using form As frmMain = Open_Tab("symmetric")
            form.chkEncrypt2ClipBoard.Checked = False
            form.cmbEncryptAlg.SelectedIndex = iAlg
            ' The second IV box is enabled only while Triple DES is selected.
            Assert.Equal(iAlg = 1, form.txtDesIV2_Key.Enabled)
            form.cmbPasses.SelectedIndex = iPasses
            form.cmbOuputType.SelectedIndex = iOutput
            form.CmdTextSynThree.PerformClick()
            Dim sText As String = form.txtSymetricPlainText.Text

            Dim sCipher As String = Encrypt(form, "short")
            Assert.NotEqual("", sCipher)
            Assert.DoesNotContain("Symmetric", sCipher)
            ' Decrypt must rebuild the plain text from the cipher box alone, so clearing must
            ' leave that box filled.
            form.CmdClearSymText.PerformClick()
            form.cmdDecrypt.PerformClick()
            Assert.Equal(sText, form.txtSymetricPlainText.Text)

            ' Decrypt reads the IV boxes: with other IVs the same key does not give the text back.
            form.txtIV.Text = "1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16"
            form.txtDesIV2_Key.Text = "1, 2, 3, 4, 5, 6, 7, 8"
            form.cmdDecrypt.PerformClick()
            Assert.NotEqual(sText, form.txtSymetricPlainText.Text)

            ' Random Pwd sets another key, with which the same cipher text does not decrypt.
            form.CmdSetRandomPassword.PerformClick()
            ' The saved cipher is put back before decrypting under the new random key.
            form.txtSymetricCipherText.Text = sCipher
            form.cmdDecrypt.PerformClick()
            Assert.NotEqual(sText, form.txtSymetricPlainText.Text)
            ' A wrong key still yields some text, not an empty box.
            Assert.NotEqual("", form.txtSymetricPlainText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub A_Rijndael_cipher_decrypts_in_a_new_start_with_the_same_key()
        ' Declared outside the Using so they outlive the first form.
        Dim sText As String, sCipher As String
        Using form As frmMain = Open_Tab("symmetric")
            form.chkEncrypt2ClipBoard.Checked = False
            form.CmdTextSynThree.PerformClick()
            sText = form.txtSymetricPlainText.Text
            sCipher = Encrypt(form, "Tr41ner-Key-2026")
        End Using
        ' The second form gets only the key and the cipher text from the first.
        Using form As frmMain = Open_Tab("symmetric")
            ' Typed into the key box, then left for the cipher box, as a user does.
            form.txtSymmetricKey.Focus()
            form.txtSymmetricKey.Text = "Tr41ner-Key-2026"
            form.txtSymetricCipherText.Focus()
            form.txtSymetricCipherText.Text = sCipher
            form.cmdDecrypt.PerformClick()
            Assert.Equal(sText, form.txtSymetricPlainText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Decrypt_Clipboard_decrypts_what_Send_2_Clipboard_put_there()
        Using form As frmMain = Open_Tab("symmetric")
            ' Checked, so Encrypt also places the cipher on the clipboard, from which Decrypt
            ' Clipboard refills the cipher box.
            form.chkEncrypt2ClipBoard.Checked = True
            form.CmdTextSynOne.PerformClick()
            Dim sText As String = form.txtSymetricPlainText.Text
            Dim sCipher As String = Encrypt(form, "a clipboard key")
            form.txtSymetricCipherText.Text = ""
            form.txtSymetricPlainText.Text = ""
            form.cmdDecryptFromClipBoard.PerformClick()
            Assert.Equal(sCipher, form.txtSymetricCipherText.Text)
            Assert.Equal(sText, form.txtSymetricPlainText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub The_default_key_encrypts_nothing()
        Using form As frmMain = Open_Tab("symmetric")
            form.CmdTextSynTwo.PerformClick()
            form.cmdEncrypt.PerformClick()
            Assert.Equal("", form.txtSymetricCipherText.Text)
            ' The key box turns coral and no cipher is produced.
            Assert.Equal(Drawing.Color.Coral, form.txtSymmetricKey.BackColor)
        End Using
    End Sub

End Class
