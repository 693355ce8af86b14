' Event handlers and helpers behind several demo tabs of the main form, each reading its inputs
' from the form's controls and writing results straight back to them. RSA work goes through two
' wrapper classes, with a fresh instance per click that is set from key-size and output-type combo
' boxes before each call. Keys live only in text boxes between clicks, apart from the save and
' load buttons, which copy them to and from files under mc_KEYS_PATH. A bit-string pipeline turns
' text into UTF-16 bits, XORs them with a repeating pass-phrase bit stream and turns them back
' into text, and the same XOR call undoes it. A certificate-chain scan can run on the UI thread or
' on a worker thread, sharing CancelMarker with a cancel button.
Imports System.IO
Imports System.Text


Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Generates a key pair with the RSA wrapper at the size chosen in cmbRSAKeySize and shows each
    ''' key with its length in characters. The elapsed time covers creating the object, generating
    ''' the keys and filling the boxes.
    ''' </summary>
    Private Sub cmdGenRSAKeys_Click(sender As Object, e As EventArgs) Handles cmdGenRSAKeys.Click
        'Created: 01/28/2020
        lblDotNetCalcTime.Text = "Generating - Please wait...."
        ' Repaints now because generation runs on the UI thread, so no message processing happens
        ' until the handler returns and the waiting text would otherwise not be drawn.
        lblDotNetCalcTime.Refresh()
        Dim stpWatch As Stopwatch = Stopwatch.StartNew
        Dim k As RSA = New RSA
        k.SetKeySize = cmbRSAKeySize.Text
        k.RSAKeyGen()
        txtRSAPrivateKey.Text = k.PrivateKey
        txtRSAPublicKey.Text = k.PublicKey
        lblPrivKey.Text = "Private Key (Len: " & txtRSAPrivateKey.Text.Length & ")"
        lblPublicKey.Text = "Public Key (Len: " & txtRSAPublicKey.Text.Length & ")"
        k = Nothing
        stpWatch.Stop()
        lblDotNetCalcTime.Text = "ms: " & stpWatch.Elapsed.TotalMilliseconds
    End Sub

    ''' <summary>
    ''' Encrypts the plain text with the text in the public-key box. Both encrypt handlers call the
    ''' same Encrypt_Text and differ only in which key box they pass. An empty key or plain-text box
    ''' ends the handler silently.
    ''' </summary>
    Private Sub cmdEncryptwPublicKey_Click(sender As Object, e As EventArgs) Handles cmdEncryptwPublicKey.Click
        If txtRSAPublicKey.Text.Length = 0 Then Exit Sub
        If txtRSAPlainText.Text.Length = 0 Then Exit Sub
        Dim k As RSA = New RSA
        k.SetKeySize = cmbRSAKeySize.Text
        txtRSACipherText.Text = k.Encrypt_Text(txtRSAPlainText.Text, txtRSAPublicKey.Text)
        If Not k Is Nothing Then k = Nothing
    End Sub

    ''' <summary>
    ''' Same as the public-key encrypt handler, but it passes the private-key text, so the cipher
    ''' box holds text encrypted under the private key.
    ''' </summary>
    Private Sub cmdEncryptwPrivateKey_Click(sender As Object, e As EventArgs) Handles cmdEncryptwPrivateKey.Click
        If txtRSAPrivateKey.Text.Length = 0 Then Exit Sub
        If txtRSAPlainText.Text.Length = 0 Then Exit Sub
        Dim k As RSA = New RSA
        k.SetKeySize = cmbRSAKeySize.Text
        txtRSACipherText.Text = k.Encrypt_Text(txtRSAPlainText.Text, txtRSAPrivateKey.Text)
        If Not k Is Nothing Then k = Nothing
    End Sub

    ''' <summary>
    ''' Decrypts the cipher box with the public-key text through Decrypt_Cipher. The key size is
    ''' read again from cmbRSAKeySize rather than kept from the encrypting call.
    ''' </summary>
    Private Sub cmdDecryptwPublicKey_Click(sender As Object, e As EventArgs) Handles cmdDecryptwPublicKey.Click
        If txtRSAPublicKey.Text.Length = 0 Then Exit Sub
        If txtRSACipherText.Text.Length = 0 Then Exit Sub
        txtRSAPlainText.Text = "Decrypting with Public Key"
        Dim k As RSA = New RSA
        k.SetKeySize = cmbRSAKeySize.Text
        txtRSAPlainText.Text = k.Decrypt_Cipher(txtRSACipherText.Text, txtRSAPublicKey.Text)
        If Not k Is Nothing Then k = Nothing
    End Sub

    ''' <summary>
    ''' Mirror of the public-key decrypt handler, passing the private-key text instead.
    ''' </summary>
    Private Sub cmdDecryptwPrivateKey_Click(sender As Object, e As EventArgs) Handles cmdDecryptwPrivateKey.Click
        If txtRSAPrivateKey.Text.Length = 0 Then Exit Sub
        If txtRSACipherText.Text.Length = 0 Then Exit Sub
        txtRSAPlainText.Text = "Decrypting with Private Key"
        Dim k As RSA = New RSA
        k.SetKeySize = cmbRSAKeySize.Text
        txtRSAPlainText.Text = k.Decrypt_Cipher(txtRSACipherText.Text, txtRSAPrivateKey.Text)
        If Not k Is Nothing Then k = Nothing
    End Sub

    ''' <summary>
    ''' Generates a key set with the ChilKatRSA wrapper. The size from cmbFullRSAKeySize is given
    ''' both as iKeySize and as the argument to Generate_KeySet. CInt throws if the combo text isn't
    ''' numeric.
    ''' </summary>
    Private Sub cmdFullRSAGenerate_Click(sender As Object, e As EventArgs) Handles cmdFullRSAGenerate.Click
        'Created: 01/29/2020
        lblFullRsaCalcTime.Text = "Generating - Please wait...."
        ' Repaints before the blocking generation call so that the waiting text is visible while
        ' it runs.
        lblFullRsaCalcTime.Refresh()
        Dim stpWatch As Stopwatch = Stopwatch.StartNew
        Dim k As ChilKatRSA = New ChilKatRSA
        k.iKeySize = CInt(cmbFullRSAKeySize.Text)
        k.Generate_KeySet(cmbFullRSAKeySize.Text)
        txtFullRSAPrivate.Text = k.PrivateKey
        txtFullRSAPublic.Text = k.PublicKey
        lblFullRsaPrivate.Text = "Private Key: " & txtFullRSAPrivate.Text.Length
        lblFullRsaPublic.Text = "Public Key: " & txtFullRSAPublic.Text.Length
        k = Nothing
        stpWatch.Stop()
        lblFullRsaCalcTime.Text = "ms: " & stpWatch.Elapsed.TotalMilliseconds
    End Sub

    ''' <summary>
    ''' The Boolean passed to Encrypt_Plain_Text pairs with the key box. It is False with the public
    ''' key and True with the private key, the same pairing the decrypt handlers use.
    ''' </summary>
    Private Sub cmdFullRSAEncryptwPublic_Click(sender As Object, e As EventArgs) Handles cmdFullRSAEncryptwPublic.Click
        If txtFullRSAPublic.Text.Length = 0 Then Exit Sub
        If txtFullRSAPlainText.Text.Length = 0 Then Exit Sub
        txtFullRSACipher.Text = "Encrypting..."
        lblFullRsaCalcTime.Text = "Encrypting - Please wait...."
        lblFullRsaCalcTime.Refresh()
        Dim stpWatch As Stopwatch = Stopwatch.StartNew
        Dim k As ChilKatRSA = New ChilKatRSA
        k.iKeySize = CInt(cmbFullRSAKeySize.Text)
        ' OutputStringType comes from cmbFullRsaTypeOutput. The decrypt handlers read the same
        ' combo again, so changing it between encrypting and decrypting hands them a different
        ' setting.
        k.OutputStringType = cmbFullRsaTypeOutput.Text
        txtFullRSACipher.Text = k.Encrypt_Plain_Text(txtFullRSAPlainText.Text, txtFullRSAPublic.Text, False)
        k = Nothing
        stpWatch.Stop()
        lblFullRsaCalcTime.Text = "ms: " & stpWatch.Elapsed.TotalMilliseconds
        ' Both lengths count characters of the displayed strings.
        lblFullRsaCipherText.Text = "Cipher Length: " & txtFullRSACipher.Text.Length
        lblFullRSAPlainText.Text = "Plain Text Length: " & txtFullRSAPlainText.Text.Length
    End Sub

    ''' <summary>
    ''' Encrypts with the private key and passes True. Unlike the public-key handler, it leaves the
    ''' cipher and plain-text length labels as they were.
    ''' </summary>
    Private Sub cmdFullRsaEncryptwPrivate_Click(sender As Object, e As EventArgs) Handles cmdFullRsaEncryptwPrivate.Click
        If txtFullRSAPrivate.Text.Length = 0 Then Exit Sub
        If txtFullRSAPlainText.Text.Length = 0 Then Exit Sub
        txtFullRSACipher.Text = "Encrypting..."
        lblFullRsaCalcTime.Text = "Encrypting - Please wait...."
        lblFullRsaCalcTime.Refresh()
        Dim stpWatch As Stopwatch = Stopwatch.StartNew
        Dim k As ChilKatRSA = New ChilKatRSA
        k.iKeySize = CInt(cmbFullRSAKeySize.Text)
        k.OutputStringType = cmbFullRsaTypeOutput.Text
        txtFullRSACipher.Text = k.Encrypt_Plain_Text(txtFullRSAPlainText.Text, txtFullRSAPrivate.Text, True)
        k = Nothing
        stpWatch.Stop()
        lblFullRsaCalcTime.Text = "ms: " & stpWatch.Elapsed.TotalMilliseconds
    End Sub

    ''' <summary>
    ''' Decrypts the cipher box with the private key, passing True as the private-key encrypt
    ''' handler does.
    ''' </summary>
    Private Sub cmdFullRsaDecryptwPrivate_Click(sender As Object, e As EventArgs) Handles cmdFullRsaDecryptwPrivate.Click
        If txtFullRSAPrivate.Text.Length = 0 Then Exit Sub
        If txtFullRSACipher.Text.Length = 0 Then Exit Sub
        txtFullRSAPlainText.Text = "Decrypting..."
        lblFullRsaCalcTime.Text = "Decrypting - Please wait...."
        lblFullRsaCalcTime.Refresh()
        Dim stpWatch As Stopwatch = Stopwatch.StartNew
        Dim k As ChilKatRSA = New ChilKatRSA
        k.iKeySize = CInt(cmbFullRSAKeySize.Text)
        k.OutputStringType = cmbFullRsaTypeOutput.Text
        txtFullRSAPlainText.Text = k.Decrypt_Cipher_Text(txtFullRSACipher.Text, txtFullRSAPrivate.Text, True)
        k = Nothing
        stpWatch.Stop()
        lblFullRsaCalcTime.Text = "ms: " & stpWatch.Elapsed.TotalMilliseconds
    End Sub

    ''' <summary>
    ''' Public-key decrypt, passing False like the public-key encrypt handler.
    ''' </summary>
    Private Sub cmdFullRsaDecryptwPublic_Click(sender As Object, e As EventArgs) Handles cmdFullRsaDecryptwPublic.Click
        If txtFullRSAPublic.Text.Length = 0 Then Exit Sub
        If txtFullRSACipher.Text.Length = 0 Then Exit Sub
        txtFullRSAPlainText.Text = "Decrypting..."
        lblFullRsaCalcTime.Text = "Decrypting - Please wait...."
        lblFullRsaCalcTime.Refresh()
        Dim stpWatch As Stopwatch = Stopwatch.StartNew
        Dim k As ChilKatRSA = New ChilKatRSA
        k.iKeySize = CInt(cmbFullRSAKeySize.Text)
        k.OutputStringType = cmbFullRsaTypeOutput.Text
        txtFullRSAPlainText.Text = k.Decrypt_Cipher_Text(txtFullRSACipher.Text, txtFullRSAPublic.Text, False)
        k = Nothing
        stpWatch.Stop()
        lblFullRsaCalcTime.Text = "ms: " & stpWatch.Elapsed.TotalMilliseconds
    End Sub

    ''' <summary>
    ''' Saves each non-empty key box to its own file under mc_KEYS_PATH. The two writes sit in
    ''' separate Try blocks, so a failure on the public key still lets the private key be attempted.
    ''' returnValue keeps the success message from showing if either write failed.
    ''' </summary>
    Private Sub cmdSaveFullRSAKeys_Click(sender As Object, e As EventArgs) Handles cmdSaveFullRSAKeys.Click
        Dim myKeyFile As String = IO.Path.Combine(mc_KEYS_PATH, mc_FULLRSAPUBLIC)
        Dim returnValue As Boolean = True
        Try
            If Not Directory.Exists(mc_KEYS_PATH) Then Directory.CreateDirectory(mc_KEYS_PATH)
            ' An existing file is deleted only when there is text to write, so an empty box leaves
            ' any older key file on disk.
            If txtFullRSAPublic.Text.Length > 0 Then
                If File.Exists(myKeyFile) Then File.Delete(myKeyFile)
                ' False selects overwrite rather than append.
                My.Computer.FileSystem.WriteAllText(myKeyFile, txtFullRSAPublic.Text, False)
            End If
        Catch myerror As Exception
            returnValue = False
            MessageBox.Show("Problem Saving Public Keys: " & myerror.Message)
        End Try
        Try
            myKeyFile = IO.Path.Combine(mc_KEYS_PATH, mc_FULLRSAPRIVATE)
            If txtFullRSAPrivate.Text.Length > 0 Then
                If File.Exists(myKeyFile) Then File.Delete(myKeyFile)
                My.Computer.FileSystem.WriteAllText(myKeyFile, txtFullRSAPrivate.Text, False)
            End If
        Catch myerror As Exception
            returnValue = False
            MessageBox.Show("Problem Saving Private Keys: " & myerror.Message)
        End Try
        If returnValue Then
            MessageBox.Show("Keys saved to C:\KEYS", "Saved Keys", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Clears the cipher and both key boxes first, so a key file missing on disk leaves its box
    ''' empty instead of keeping an earlier key.
    ''' </summary>
    Private Sub cmdLoadFullRSAKeys_Click(sender As Object, e As EventArgs) Handles cmdLoadFullRSAKeys.Click
        txtFullRSACipher.Text = ""
        txtFullRSAPrivate.Text = ""
        txtFullRSAPublic.Text = ""
        Dim myKeyFile As String = IO.Path.Combine(mc_KEYS_PATH, mc_FULLRSAPUBLIC)
        If File.Exists(myKeyFile) Then
            Dim mykeyString As String = My.Computer.FileSystem.ReadAllText(myKeyFile)
            If Not String.IsNullOrEmpty(mykeyString) Then
                txtFullRSAPublic.Text = mykeyString
            Else
                ' An empty file is reported in the box itself rather than through a message box.
                txtFullRSAPublic.Text = "Public File Empty?"
            End If
        End If
        myKeyFile = IO.Path.Combine(mc_KEYS_PATH, mc_FULLRSAPRIVATE)
        If File.Exists(myKeyFile) Then
            Dim mykeyString As String = My.Computer.FileSystem.ReadAllText(myKeyFile)
            If Not String.IsNullOrEmpty(mykeyString) Then
                txtFullRSAPrivate.Text = mykeyString
            Else
                txtFullRSAPrivate.Text = "Private File Empty?"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears the keys and the cipher; the plain-text box is left as it is.
    ''' </summary>
    Private Sub cmdClearFullRsaAll_Click(sender As Object, e As EventArgs) Handles cmdClearFullRsaAll.Click
        txtFullRSACipher.Text = ""
        txtFullRSAPrivate.Text = ""
        txtFullRSAPublic.Text = ""
    End Sub

    ''' <summary>
    ''' Lets the user pick any file and loads its text into the public-key box for encrypting; no
    ''' other box changes. Read errors are written into that box instead of a message box.
    ''' </summary>
    Private Sub cmdLoadExtPublicKey_Click(sender As Object, e As EventArgs) Handles cmdLoadExtPublicKey.Click
        '#########################################################################################
        'Get Public Key for Encrypt
        '#########################################################################################
        Dim myFileName As String

        ' FileName is preset to a prompt text, which the dialog shows as the initial file name.
        OpenFileDialog1.FileName = "Select a File"
        OpenFileDialog1.Filter = "Key files (*.key)|*.key|All files|*.*"
        OpenFileDialog1.Title = "Open text file"

        ' Cancelling the dialog leaves the public-key box unchanged.
        Dim DialogResult As DialogResult = OpenFileDialog1.ShowDialog()

        'If the user chooses a file
        If DialogResult = DialogResult.OK Then
            'Get the name of the file
            myFileName = OpenFileDialog1.FileName
            Try
                Dim mykeyString As String = My.Computer.FileSystem.ReadAllText(myFileName)
                If Not String.IsNullOrEmpty(mykeyString) Then
                    txtFullRSAPublic.Text = mykeyString
                Else
                    txtFullRSAPublic.Text = "Selected Public File Empty or error?"
                End If
            Catch ex As Exception
                txtFullRSAPublic.Text = "Opening Error: " & ex.Message
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Runs the symmetric key check whenever focus leaves the box, so typed keys get the same check
    ''' that CmdSetRandomPassword_Click applies to generated ones.
    ''' </summary>
    Private Sub txtSymmetricKey_Leave(sender As Object, e As EventArgs) Handles txtSymmetricKey.Leave
        CheckKeySymmetric_IsValid()
    End Sub

    ''' <summary>
    ''' Builds a DH object from the index chosen in cmbDHIndex, runs CalcDHValues and then shows
    ''' processoutput. CInt throws if the combo text isn't a number.
    ''' </summary>
    Private Sub cmdDHCalc_Click(sender As Object, e As EventArgs) Handles cmdDHCalc.Click
        'Created: 02/05/2020
        'Updated: 02/08/2020
        Dim dhCalc = New DH(CInt(cmbDHIndex.Text))
        dhCalc.CalcDHValues()
        txtDHOutPut.Text = dhCalc.processoutput
    End Sub

    ''' <summary>
    ''' Encodes the plain-text box according to cmbEncodeType. "hex" and "base64" are matched
    ''' exactly, and any other text, including an empty choice, falls through to the Asc conversion.
    ''' </summary>
    Private Sub cmdEncode_Click(sender As Object, e As EventArgs) Handles cmdEncode.Click
        'Created: 02/11/2020
        If txtEncodePlainText.Text.Length = 0 Then Exit Sub
        If cmbEncodeType.Text = "hex" Then
            txtEncodedText.Text = Change_Raw_Encryption_2_Hex(txtEncodePlainText.Text)
        ElseIf cmbEncodeType.Text = "base64" Then
            ' Base64 here encodes the ASCII bytes of the text. For "Hi" those are bytes 72 and
            ' 105, which give "SGk=".
            Dim byteArray As Byte() = System.Text.Encoding.ASCII.GetBytes(txtEncodePlainText.Text)
            txtEncodedText.Text = Convert.ToBase64String(byteArray)
        Else
            txtEncodedText.Text = Change_Raw_Encryption_2_Asc(txtEncodePlainText.Text)
        End If
    End Sub

    ''' <summary>
    ''' Reverses cmdEncode_Click using the same cmbEncodeType choice and writes the result into the
    ''' plain-text box.
    ''' </summary>
    Private Sub cmdDecode_Click(sender As Object, e As EventArgs) Handles cmdDecode.Click
        'Created: 02/11/2020
        If txtEncodedText.Text.Length = 0 Then Exit Sub
        If cmbEncodeType.Text = "hex" Then
            txtEncodePlainText.Text = Change_Hex_Encryption_2_Raw(txtEncodedText.Text)
        ElseIf cmbEncodeType.Text = "base64" Then
            Dim dbytes() As Byte
            ' FromBase64String throws on text that isn't valid Base64.
            dbytes = Convert.FromBase64String(txtEncodedText.Text)
            ' The bytes are read back as UTF-8. For ASCII-only bytes this yields the characters
            ' the encoder started from, so "SGk=" comes back as "Hi".
            txtEncodePlainText.Text = System.Text.Encoding.UTF8.GetString(dbytes)
        Else
            txtEncodePlainText.Text = Change_Asc_Encryption_2_Raw(txtEncodedText.Text)
        End If
    End Sub

    ''' <summary>
    ''' Undoes cmdXoRScramble_Click. The phrase bits are XORed with the scrambled bits in the same
    ''' argument order and with the same phrase alignment, which gives back the plain-text bits, and
    ''' those are then turned back into text.
    ''' </summary>
    Private Sub cmdXoRReverseScramble_Click(sender As Object, e As EventArgs) Handles cmdXoRReverseScramble.Click
        If txtPhraseBits.Text.Length = 0 Then Exit Sub
        If txtXorDBits.Text.Length = 0 Then Exit Sub
        ' XOR is its own inverse.
        txtPlainTexttoBits.Text = XoR_BitStrings(txtPhraseBits.Text, txtXorDBits.Text)
        txtXoRPlainText.Text = Bits_To_String(txtPlainTexttoBits.Text)
    End Sub

    ''' <summary>
    ''' Writes 8 bits for each UTF-16LE byte. For example, "Hi" gives 4 bytes, for 32 bits. In
    ''' general n characters give 16n bits, always a multiple of 16.
    ''' </summary>
    Private Function Create_Binary_From_String(thetext As String) As String
        'Created 02/13/2020
        'Binary values are ucode in 16 bits instead ie "00000000 01111001 00101110 00000000 ..." instead of "00000000 01111001 00101110..."
        Dim returnstring As String = ""
        Dim byteArray() As Byte = System.Text.Encoding.Unicode.GetBytes(thetext)
        Dim eachbyte As Byte
        For Each eachbyte In byteArray
            ' PadLeft keeps leading zeros, so every byte is exactly 8 characters; byte 72 becomes
            ' "01001000".
            returnstring += Convert.ToString(eachbyte, 2).PadLeft(8, "0"c)
        Next
        Return returnstring
    End Function

    ''' <summary>
    ''' Turns both the plain text and the pass phrase into bit strings, XORs them and shows the
    ''' result as text. The bit boxes are kept because the reverse handler reads the phrase bits and
    ''' the XORed bits from them.
    ''' </summary>
    Private Sub cmdXoRScramble_Click(sender As Object, e As EventArgs) Handles cmdXoRScramble.Click
        'Created 02/13/2020
        If txtXoRPassPhrase.Text.Length = 0 Then Exit Sub
        If txtXoRPlainText.Text.Length = 0 Then Exit Sub
        txtPlainTexttoBits.Text = Create_Binary_From_String(txtXoRPlainText.Text)
        lblPlainTextBits.Text = "Plain Text Bits: " & txtPlainTexttoBits.Text.Length
        txtPhraseBits.Text = Create_Binary_From_String(txtXoRPassPhrase.Text)
        lblPhaseBits.Text = "Phrase Bits: " & txtPhraseBits.Text.Length
        ' The output length follows the plain-text bits, not the phrase, and a shorter phrase
        ' repeats. For "Hi" (32 bits) and a one-character phrase (16 bits), the phrase is used
        ' twice.
        txtXorDBits.Text = XoR_BitStrings(txtPhraseBits.Text, txtPlainTexttoBits.Text)
        lblXoRdBits.Text = "XoR'd Bits: " & txtXorDBits.Text.Length
        ' The XORed bytes are decoded as UTF-16, so the scrambled text can hold control or
        ' non-text characters. The reverse handler reads txtXorDBits, not this text.
        txtXoRScrambledText.Text = Bits_To_String(txtXorDBits.Text)
        lblXoRdScambledText.Text = "Scrambled Text: " & txtXoRScrambledText.Text.Length & " (XoR values outside text values)"
    End Sub

    ''' <summary>
    ''' Splits the bit string into 8-character groups, parses each group as a base-2 byte and
    ''' decodes the bytes as UTF-16LE. The length must be a multiple of 8, or the last Substring
    ''' throws. For example, "0100100000000000" gives bytes 72 and 0, which decode to "H".
    ''' </summary>
    Private Function Bits_To_String(bitstring As String) As String
        'Created 02/13/2020
        Dim bitLength As Integer = bitstring.Length
        Dim charCount As Integer
        Dim arrSplitbits As New List(Of String)
        Dim newString As String
        Dim lstNewbytes As New List(Of Byte)
        For charCount = 0 To bitLength - 1 Step 8
            newString = bitstring.Substring(charCount, 8)
            Dim newvalue As String
            ' Convert.ToInt32 with base 2 gives 0 to 255 for 8 bits. The value is stored as a
            ' string and converted to Byte in the next loop.
            newvalue = Convert.ToInt32(newString, 2)
            arrSplitbits.Add(newvalue)

        Next
        For Each element As Byte In arrSplitbits
            lstNewbytes.Add(element)
        Next
        Dim thebytes(lstNewbytes.Count - 1) As Byte
        For charCount = 0 To lstNewbytes.Count - 1
            thebytes(charCount) = lstNewbytes(charCount)
        Next
        Return System.Text.Encoding.Unicode.GetString(thebytes)
    End Function

    ''' <summary>
    ''' XORs a text bit string against a repeating phrase bit string, one character at a time, and
    ''' the result is as long as TextBitsstr. Because iPhrase starts at 1, text bit 0 pairs with
    ''' phrase bit 1, and the phrase wraps to index 0 when it runs out. For example, phrase "10"
    ''' with text "0110" uses phrase indexes 1, 0, 1, 0 and gives "0011". The reverse handler uses
    ''' the same alignment, so applying the function twice restores the text bits.
    ''' </summary>
    Private Function XoR_BitStrings(phraseStr As String, TextBitsstr As String) As String
        'Created: 02/13/2020
        Dim arrphrasebits(phraseStr.Length - 1) As String
        Dim arrTextbits(TextBitsstr.Length - 1) As String
        Dim iPhrase As Integer = 1
        Dim iTextbits As Integer = 1
        Dim strReturn As String = ""
        For iPhrase = 0 To phraseStr.Length - 1
            ' Mid is 1-based, hence the +1 when filling the 0-based arrays.
            arrphrasebits(iPhrase) = Mid(phraseStr, iPhrase + 1, 1)
        Next
        For iTextbits = 0 To TextBitsstr.Length - 1
            arrTextbits(iTextbits) = Mid(TextBitsstr, iTextbits + 1, 1)
        Next
        iPhrase = 1
        iTextbits = 1
        For iTextbits = 0 To arrTextbits.Length - 1
            If iPhrase >= arrphrasebits.Length Then iPhrase = 0
            ' Each one-character string is compared with a number, so "0" and "1" are converted
            ' before comparing. Equal bits give "0" and differing bits give "1".
            If arrphrasebits(iPhrase) = 1 And arrTextbits(iTextbits) = 1 Then
                strReturn = strReturn & "0"
            ElseIf arrphrasebits(iPhrase) = 0 And arrTextbits(iTextbits) = 0 Then
                strReturn = strReturn & "0"
            Else
                strReturn = strReturn & "1"
            End If
            iPhrase += 1
        Next
        Return strReturn
    End Function

    ''' <summary>
    ''' Runs the scan on the UI thread. Both scan buttons stay disabled until it returns, and the
    ''' periodic DoEvents inside the scan lets the cancel button be clicked meanwhile.
    ''' </summary>
    Private Sub cmdGetCRLs_Click(sender As Object, e As EventArgs) Handles cmdGetCRLs.Click
        cmdGetCRLs.Enabled = False
        CmdThreadedGetCRLs.Enabled = False
        Get_CRL_Lists()
        cmdGetCRLs.Enabled = True
        CmdThreadedGetCRLs.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads every .exe in the top level of the folder named in txtPath2check and asks for
    ''' confirmation with the file count. Then, for each file whose certificate loads, it appends
    ''' every certificate of that file's chain to txtCRLPaths and updates the progress label.
    ''' </summary>
    Private Sub Get_CRL_Lists()
        ' The form's controls and message boxes are reached through Invoke, which runs them on the
        ' UI thread also when the threaded scan runs this method on its worker.
        Dim strFolder As String = Invoke(New Func(Of String)(Function() txtPath2check.Text))
        Dim cert As New Chilkat.Cert()
        Dim Counter As Integer = 0
        Dim files() As String = Nothing
        ' Reset at the start so that a cancel from an earlier scan doesn't stop this one.
        ' CmdCancelCertGet_Click sets it, and it is checked before each file and each chain
        ' certificate.
        CancelMarker = False
        Dim success As Boolean
        Try
            files = Directory.GetFiles(strFolder, "*.exe", SearchOption.TopDirectoryOnly)
            ' No is the default button, and answering No ends the scan before any file is loaded.
            If vbNo = Invoke(New Func(Of DialogResult)(Function() MessageBox.Show("This may take very long time to get all certs for " & files.Length.ToString & " items to check. Do you want to continue?", "Long time....",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2))) Then Exit Sub
        Catch errormsg As Exception
            Invoke(New MethodInvoker(Sub() MessageBox.Show("Error: " & errormsg.Message, "Cert Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)))
            Exit Sub
        End Try
        For Each Fil As String In files
            If CancelMarker Then Exit Sub
            ' Files without a loadable certificate are skipped but still counted in the progress.
            success = cert.LoadFromFile(Fil)
            If success = True Then

                Dim chain As Chilkat.CertChain
                chain = cert.GetCertChain()
                ' LastMethodSuccess reports on GetCertChain, so a file whose chain can't be built
                ' adds nothing to the list.
                If cert.LastMethodSuccess = True Then
                    Dim k As Integer
                    For k = 0 To chain.NumCerts - 1
                        If CancelMarker Then Exit Sub
                        Dim cert2 As Chilkat.Cert
                        cert2 = chain.GetCert(k)
                        If cert2 Is Nothing = False Then
                            Invoke(New MethodInvoker(Sub() txtCRLPaths.Text += cert2.ToString & Environment.NewLine))
                        End If
                    Next
                End If
            End If
            Counter += 1
            Invoke(New MethodInvoker(Sub()
                                         lblCertProcess.Text = "Processing " & Counter.ToString & " of " & files.Length.ToString & " items."
                                         lblCertProcess.Refresh()
                                     End Sub))
            ' Every tenth file the message queue is pumped, so the cancel click and repaints get
            ' through during the synchronous scan.
            If (Counter Mod 10) = 0 Then Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Generates an RSA key of the size in CmbPGPBits and shows the private key either as PKCS8
    ''' encrypted PEM using the password box or as the raw XML export. It shows the public key as
    ''' XML and writes both keys to fixed files under C:\temp.
    ''' </summary>
    Private Sub cmdGenRSACert_Click(sender As Object, e As EventArgs) Handles cmdGenRSACert.Click
        Dim glob As New Chilkat.Global()
        Dim success As Boolean = glob.UnlockBundle("YOUR_CHILKAT_UNLOCK_CODE")
        Dim gen As New Chilkat.Rsa()
        ' Integer.Parse throws if the combo text isn't a whole number.
        Dim keyBits As Integer = Integer.Parse(CmbPGPBits.Text)

        success = gen.GenerateKey(keyBits)

        If Not success Then
            txtencryptedRSAPEM.Text = "Error on Gen RSA Keys: " & gen.LastErrorText
            Exit Sub
        End If

        Dim xmlPriv As String = gen.ExportPrivateKey()
        Dim xmlPub As String = gen.ExportPublicKey()

        ' The XML export is loaded into a PrivateKey because that object provides the encrypted
        ' PEM output used below.
        Dim key As New Chilkat.PrivateKey()
        success = key.LoadXml(xmlPriv)
        If Not success Then
            txtencryptedRSAPEM.Text = "Error on Privkey"
            Exit Sub
        End If
        Dim pemPriv As String
        Dim pword = txtPGPPassword.Text
        If ChkEncryptRSA.Checked Then
            ' The password is checked only when encryption is chosen, and an empty one stops the
            ' handler before any box or file changes.
            If pword.Length < 1 Then
                txtencryptedRSAPEM.Text = "Must enter a password"
                Exit Sub
            End If
            'PKCS8 encrypted PEM is the standard format for a password-protected RSA private key.
            pemPriv = key.GetPkcs8EncryptedPem(pword)
        Else
            ' Without encryption, the XML export is shown and then written unchanged as
            ' MyPriv.pem.
            pemPriv = xmlPriv
        End If
        txtencryptedRSAPEM.Text = pemPriv
        txtPublicRSA.Text = xmlPub

        If Not Directory.Exists("C:\temp") Then Directory.CreateDirectory("C:\temp")
        ' Files are written only if the folder exists after the creation attempt; each old file is
        ' deleted before its new text is written.
        If Directory.Exists("C:\temp") Then
            If File.Exists("C:\temp\MyPriv.pem") Then File.Delete("C:\temp\MyPriv.pem")
            File.WriteAllText("C:\temp\MyPriv.pem", pemPriv)
            If File.Exists("C:\temp\MyPublic.pem") Then File.Delete("C:\temp\MyPublic.pem")
            File.WriteAllText("C:\temp\MyPublic.pem", xmlPub)
            LBLPGP_RSA.Text = "Check C:\Temp for Key Sets"
        End If
    End Sub

    ''' <summary>
    ''' Only sets the flag. The running scan notices it at its next file or chain certificate and
    ''' returns.
    ''' </summary>
    Private Sub CmdCancelCertGet_Click(sender As Object, e As EventArgs) Handles CmdCancelCertGet.Click
        CancelMarker = True
    End Sub

    ''' <summary>
    ''' Runs the same scan on a new thread so the form stays responsive; the scan reaches controls
    ''' only through Invoke.
    ''' </summary>
    Private Sub CmdThreadedGetCRLs_Click(sender As Object, e As EventArgs) Handles CmdThreadedGetCRLs.Click
        cmdGetCRLs.Enabled = False
        CmdThreadedGetCRLs.Enabled = False
        ' The buttons come back when the scan has ended, so one scan runs at a time.
        Dim thethread As New System.Threading.Thread(Sub()
                                                         Get_CRL_Lists()
                                                         ' Re-enabling goes through Invoke because this
                                                         ' lambda runs on the worker thread. It runs after
                                                         ' the scan returns by any Exit Sub path, including
                                                         ' cancel or a declined prompt.
                                                         Invoke(New MethodInvoker(Sub()
                                                                                      cmdGetCRLs.Enabled = True
                                                                                      CmdThreadedGetCRLs.Enabled = True
                                                                                  End Sub))
                                                     End Sub)
        thethread.Start()
    End Sub

    ''' <summary>
    ''' Clears only the plain-text bits and XORed bits; the phrase bits and the texts stay.
    ''' </summary>
    Private Sub CmdClearXORCacl_Click(sender As Object, e As EventArgs) Handles CmdClearXORCacl.Click
        txtPlainTexttoBits.Text = ""
        txtXorDBits.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the key box with GeneratePassword(2, mc_AESKeyLen) and then runs the check itself,
    ''' because setting Text from code doesn't raise Leave.
    ''' </summary>
    Private Sub CmdSetRandomPassword_Click(sender As Object, e As EventArgs) Handles CmdSetRandomPassword.Click
        txtSymmetricKey.Text = GeneratePassword(2, mc_AESKeyLen)
        CheckKeySymmetric_IsValid()
    End Sub

    Private Sub CmdClearSymText_Click(sender As Object, e As EventArgs) Handles CmdClearSymText.Click
        txtSymetricPlainText.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Each tab's three sample buttons and its clear button fill or empty that tab's plain-text box
    ''' from the shared text functions below.
    ''' </summary>
    Private Sub CmdTextSynOne_Click(sender As Object, e As EventArgs) Handles CmdTextSynOne.Click
        txtSymetricPlainText.Text = Quote1()
    End Sub

    Private Sub CmdTextSynTwo_Click(sender As Object, e As EventArgs) Handles CmdTextSynTwo.Click
        txtSymetricPlainText.Text = Quote2()
    End Sub

    Private Sub CmdTextSynThree_Click(sender As Object, e As EventArgs) Handles CmdTextSynThree.Click
        txtSymetricPlainText.Text = Long_Text()
    End Sub
    ''' <summary>
    ''' Builds the long sample text from fragments, with a line break after each of the first two
    ''' paragraphs and a reference line at the end.
    ''' </summary>
    Private Function Long_Text() As String
        Dim returnstr As String
        returnstr = "Symmetric encryption is a type of encryption "
        returnstr += "where only one key (a secret key) is used to "
        returnstr += "both encrypt and decrypt electronic information. "
        returnstr += "The entities communicating via symmetric encryption "
        returnstr += "must exchange the key so that it can be used "
        returnstr += "in the decryption process. This encryption method "
        returnstr += "differs from asymmetric encryption where a "
        returnstr += "pair of keys, one public and one private, "
        returnstr += "is used to encrypt and decrypt messages."
        returnstr += System.Environment.NewLine()
        returnstr += "By using symmetric encryption algorithms, "
        returnstr += "data is converted to a form that cannot "
        returnstr += "be understood by anyone who does not "
        returnstr += "possess the secret key to decrypt it. "
        returnstr += "Once the intended recipient who possesses "
        returnstr += "the key has the message, the algorithm "
        returnstr += "reverses its action so that the message is "
        returnstr += "returned to its original and understandable "
        returnstr += "form. The secret key that the sender and "
        returnstr += "recipient both use could be a specific "
        returnstr += "password/code or it can be random string "
        returnstr += "of letters or numbers that have been generated "
        returnstr += "by a secure random number generator (RNG). "
        returnstr += "For banking-grade encryption, the "
        returnstr += "symmetric keys must be created using "
        returnstr += "an RNG that is certified according to "
        returnstr += "industry standards, such as FIPS 140-2."
        returnstr += System.Environment.NewLine()
        returnstr += "Ref: https://www.cryptomathic.com/news-events/blog/symmetric-key-encryption-why-where-and-how-its-used-in-banking"
        Long_Text = returnstr
    End Function
    ''' <summary>
    ''' Returns a two-line quote, text then attribution, joined by the platform newline; Quote2 has
    ''' the same shape.
    ''' </summary>
    Private Function Quote1() As String
        Quote1 = "The way I see it, if you want the rainbow, you gotta put up with the rain. " & System.Environment.NewLine() &
            "  -- Dolly Parton --"
    End Function
    Private Function Quote2() As String
        Quote2 = "Life is like riding a bicycle. To keep your balance, you must keep moving." & System.Environment.NewLine() &
            "  -- Albert Einstein --"
    End Function
    ''' <summary>
    ''' Sample texts for the RSA tab's plain-text box.
    ''' </summary>
    Private Sub CmdDotNet1_Click(sender As Object, e As EventArgs) Handles CmdDotNet1.Click
        txtRSAPlainText.Text = Quote1()
    End Sub

    Private Sub CmdDotNet2_Click(sender As Object, e As EventArgs) Handles CmdDotNet2.Click
        txtRSAPlainText.Text = Quote2()
    End Sub

    Private Sub CmdDotNet3_Click(sender As Object, e As EventArgs) Handles CmdDotNet3.Click
        txtRSAPlainText.Text = Long_Text()
    End Sub

    Private Sub CmdDotNetClear_Click(sender As Object, e As EventArgs) Handles CmdDotNetClear.Click
        txtRSAPlainText.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Sample texts for the full RSA tab's plain-text box.
    ''' </summary>
    Private Sub CmdTextFullRSA1_Click(sender As Object, e As EventArgs) Handles CmdTextFullRSA1.Click
        txtFullRSAPlainText.Text = Quote1()
    End Sub

    Private Sub CmdTextFullRSA2_Click(sender As Object, e As EventArgs) Handles CmdTextFullRSA2.Click
        txtFullRSAPlainText.Text = Quote2()
    End Sub

    Private Sub CmdTextFullRSA3_Click(sender As Object, e As EventArgs) Handles CmdTextFullRSA3.Click
        txtFullRSAPlainText.Text = Long_Text()
    End Sub

    Private Sub CmdTextFullRSAClear_Click(sender As Object, e As EventArgs) Handles CmdTextFullRSAClear.Click
        txtFullRSAPlainText.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Sample texts for the encode tab's plain-text box.
    ''' </summary>
    Private Sub CmdEncode1_Click(sender As Object, e As EventArgs) Handles CmdEncode1.Click
        txtEncodePlainText.Text = Quote1()
    End Sub
    Private Sub CmdEncode2_Click(sender As Object, e As EventArgs) Handles CmdEncode2.Click
        txtEncodePlainText.Text = Quote2()
    End Sub

    Private Sub CmdEncode3_Click(sender As Object, e As EventArgs) Handles CmdEncode3.Click
        txtEncodePlainText.Text = Long_Text()
    End Sub

    Private Sub CmdEncodeClear_Click(sender As Object, e As EventArgs) Handles CmdEncodeClear.Click
        txtEncodePlainText.Text = String.Empty
    End Sub


End Class
