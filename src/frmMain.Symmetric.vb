Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Imports System.ComponentModel.ByteConverter
Imports System.Diagnostics

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private m_bytAES_IV As Byte() = {&H1A, &HBF, &H21, &H11, &H8A, &H6E, &H2E, &H2E,
                                     &H91, &H00, &H0E, &H34, &H42, &HD8, &H42, &H6E}

    Private m_bytDES_IV As Byte() = {&H41, &H6E, &H44, &H1A, &H45, &HB2, &HC8, &HDB}


    Private CancelMarker As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    '-------------------------------------------------------------------------------
    Private Function Test_Decrypt_Base64(ByRef eString As String) As Boolean
        ' Convert.FromBase64String throws a FormatException on bad length, padding or characters,
        ' so reaching the next line means the text decodes. The decoded bytes are discarded and
        ' eString is left unchanged despite being ByRef.
        Try
            'A valid base64 string (or byte array) must have a length Mod 4 = 0. 
            Dim bd As Byte() = Convert.FromBase64String(eString)
            Return True
        Catch Excep As Exception
            Return False
        End Try
    End Function

    '-------------------------------------------------------------------------------
    Private Sub Attach_Encrypt_Start_End(ByRef eString As String)
        ' The markers go on after all encryption passes, so they wrap only the outermost cipher
        ' text. Check_Strip_Encrypt_String removes them before any decryption pass runs.
        eString = mc_sStart & eString & mc_sEnd
    End Sub

    '-------------------------------------------------------------------------------
    'Strip out Start and End of encrypted message
    Private Function Check_Strip_Encrypt_String(ByRef eString As String) As Boolean
        Dim bTest As Boolean = False
        ' And evaluates all three tests. A string that has both markers but is no longer than
        ' mc_DESKeyLen is rejected and left untouched.
        If eString.StartsWith(mc_sStart) And eString.EndsWith(mc_sEnd) And Len(eString) > mc_DESKeyLen Then
            bTest = True
            ' Both removals act on the ByRef argument, so on success the caller's string loses its
            ' header and trailer. On failure the caller's string keeps its original text.
            eString = eString.Remove(0, mc_sStart.Length)
            eString = eString.Remove(eString.Length - mc_sEnd.Length, mc_sEnd.Length)
        End If
        Return bTest
    End Function

    '-------------------------------------------------------------------------------
    Private Function Encrypt_Text_TripleDes(ByVal eString As String) As String
        ' A new TripleDes object is built on every call from the current m_sKey and m_bytDES_IV. A
        ' key or IV change made by CheckKeySymmetric_IsValid or Check_IV_DES therefore applies
        ' from the next pass onward.
        Dim des As New TripleDes(m_sKey, m_bytDES_IV)

        Return des.Encrypt(eString)
    End Function

    Private Function Decrypt_Text_TripleDes(ByVal eString As String) As String
        Dim des As New TripleDes(m_sKey, m_bytDES_IV)

        Return des.Decrypt(eString)
    End Function

    Private Function Decrypt_Text_Rijndael(ByVal eString As String) As String
        Dim rij As New Rijndael
        ' Decryption must use the same m_sKey and m_bytAES_IV that encryption used, or the passes
        ' will not undo each other.
        Return rij.DecryptString128Bit(eString, m_sKey, m_bytAES_IV)
    End Function

    Private Function Encrypt_Text_Rijndael(ByVal eString As String) As String
        Dim rij As New Rijndael
        Return rij.EncryptString128Bit(eString, m_sKey, m_bytAES_IV)
    End Function

    '-------------------------------------------------------------------------------
    Private Function Check_IV_AES() As Boolean
        ' Every check below runs even after an earlier one fails, so txtECryptInfo collects all
        ' the problems at once. m_bytAES_IV is only replaced when all checks pass.
        Dim mbReturn As Boolean = True
        Dim vNumBlocks As Integer = mc_AES_IV_len
        Dim sTest() As String
        'NOTE: Bool to unit test 0-255
        Dim i As Byte, bTest As Boolean
        Dim bytEntry As Byte

        'Check no empty string
        If String.IsNullOrEmpty(txtIV.Text) Then
            txtECryptInfo.Text &= "Error: IV/Key cannot be empty"
            mbReturn = False
        End If

        'Build Array of items seperated by comma and insure 16 cells
        sTest = Split(txtIV.Text, ",")
        ' Empty text still splits into one empty element, so an empty box also fails this count.
        If sTest.Length <> vNumBlocks Then
            txtECryptInfo.Text &= "Error: IV must be " & vNumBlocks.ToString & " blocks, separated by comma, and each value 0 to 255" & Environment.NewLine
            txtECryptInfo.Text &= "Error: Your IV is " & sTest.Length.ToString & " blocks" & Environment.NewLine
            mbReturn = False
        End If

        'Insure element has only digits
        If sTest.Length > 0 Then
            For i = 0 To CByte(sTest.Length - 1)
                ' Byte.TryParse accepts surrounding spaces, so entries such as " 241" pass here.
                ' It rejects anything outside 0 to 255 or anything non-numeric.
                bTest = Byte.TryParse(sTest(i), bytEntry)
                If bTest = False Then
                    mbReturn = False
                    txtECryptInfo.Text &= "Error: Entry " & sTest(i) & " outside 0 to 255" & Environment.NewLine
                End If
            Next
        End If

        ' Returning here leaves the previous m_bytAES_IV in place, so a bad entry never
        ' half-overwrites the stored IV.
        If Not mbReturn Then Return False

        'First remove the spaces
        Dim sTemp As String = txtIV.Text.Replace(" ", "")
        Dim sSplit() As String = sTemp.Split(","c)
        ' The array is replaced rather than refilled, so its length always equals vNumBlocks after
        ' a successful check.
        m_bytAES_IV = New Byte(vNumBlocks - 1) {}
        Dim x As Integer
        For x = 0 To m_bytAES_IV.Length - 1
            'Stores the IV for Encryption/Decryption
            m_bytAES_IV(x) = Byte.Parse(sSplit(x))
        Next

        Return mbReturn
    End Function

    '-------------------------------------------------------------------------------
    Private Function Check_IV_DES() As Boolean
        ' Works like Check_IV_AES but reads txtDesIV2_Key, expects mc_DES_IV_len entries and fills
        ' m_bytDES_IV.
        Dim mbReturn As Boolean = True
        Dim vNumBlocks As Integer = mc_DES_IV_len
        Dim sTest() As String
        'NOTE: Bool to unit test 0-255
        Dim i As Byte, bTest As Boolean
        Dim bytEntry As Byte

        'Check no empty string
        If String.IsNullOrEmpty(txtDesIV2_Key.Text) Then
            txtECryptInfo.Text &= "Error: DES IV cannot be empty"
            mbReturn = False
        End If

        'Build Array of items seperated by comma and insure 8 cells
        sTest = Split(txtDesIV2_Key.Text, ",")
        If sTest.Length <> vNumBlocks Then
            txtECryptInfo.Text &= "Error: DES IV must be " & vNumBlocks.ToString & " blocks, separated by comma, and each value 0 to 255" & Environment.NewLine
            txtECryptInfo.Text &= "Error: Your DES IV is " & sTest.Length.ToString & " blocks" & Environment.NewLine
            mbReturn = False
        End If

        'Insure element has only digits
        If sTest.Length > 0 Then
            For i = 0 To CByte(sTest.Length - 1)
                bTest = Byte.TryParse(sTest(i), bytEntry)
                If bTest = False Then
                    mbReturn = False
                    txtECryptInfo.Text &= "Error: Entry " & sTest(i) & " outside 0 to 255" & Environment.NewLine
                End If
            Next
        End If

        ' Reaching the parse below means every entry already passed TryParse, so Byte.Parse does
        ' not meet an invalid entry.
        If Not mbReturn Then Return False

        'First remove the spaces
        Dim sTemp As String = txtDesIV2_Key.Text.Replace(" ", "")
        Dim sSplit() As String = sTemp.Split(","c)
        'And now the array of bytes
        m_bytDES_IV = New Byte(vNumBlocks - 1) {}
        'Stores the IV for Encryption/Decryption
        Dim x As Integer
        For x = 0 To vNumBlocks - 1
            m_bytDES_IV(x) = Byte.Parse(sSplit(x))
        Next

        Return mbReturn
    End Function

    Private Function Get_IV() As Boolean
        ' Validates both IV boxes at once. The expected entry count in txtIV depends on which
        ' algorithm is selected in cmbEncryptAlg.
        Dim mbReturn As Boolean = True
        Dim vNumBlocks As Integer = mc_AES_IV_len
        Dim sTest() As String
        'NOTE: Bool to unit test 0-255
        Dim i As Byte, bTest As Boolean
        Dim bytEntry As Byte
        Dim sTemp As String
        Dim sSplit() As String
        Dim x As Integer

        ' "Triple DES" contains "DES", so for that choice txtIV must hold mc_DESKeyLen entries
        ' instead of mc_AES_IV_len.
        If cmbEncryptAlg.Text.ToUpper.Contains("DES") Then
            vNumBlocks = mc_DESKeyLen
        End If

        'Check no empty strings
        If String.IsNullOrEmpty(txtIV.Text) Then
            txtECryptInfo.Text &= "Error: IV/Key cannot be empty"
            mbReturn = False
        End If
        If String.IsNullOrEmpty(txtDesIV2_Key.Text) Then
            txtECryptInfo.Text &= "Error: DES IV cannot be empty"
            mbReturn = False
        End If


        'Build Array of items seperated by comma and insure 16 cells
        sTest = Split(txtIV.Text, ",")
        If sTest.Length <> vNumBlocks Then
            txtECryptInfo.Text &= "Error: IV must be " & vNumBlocks.ToString & " blocks, separated by comma, and each value 0 to 255" & Environment.NewLine
            txtECryptInfo.Text &= "Error: Your IV is " & sTest.Length.ToString & " blocks" & Environment.NewLine
            mbReturn = False
        End If
        'Insure element has only digits
        If sTest.Length = 0 Then
        Else
            For i = 0 To CByte(sTest.Length - 1)
                bTest = Byte.TryParse(sTest(i), bytEntry)
                If bTest = False Then
                    mbReturn = False
                    txtECryptInfo.Text &= "Error: Entry " & sTest(i) & " outside 0 to 255" & Environment.NewLine
                End If
            Next
        End If


        'First remove the spaces
        sTemp = txtIV.Text.Replace(" ", "")
        sSplit = sTemp.Split(","c)


        ' Only a "Rijndael" selection rebuilds m_bytAES_IV, and only a "DES" selection rebuilds
        ' m_bytDES_IV. The IV of the other algorithm keeps its previous bytes.
        If cmbEncryptAlg.Text.ToUpper.Contains("RIJ") Then
            'And now the array of bytes
            m_bytAES_IV = New Byte(vNumBlocks - 1) {}
            'Stores the IV for Encryption/Decryption
            For x = 0 To m_bytAES_IV.Length - 1
                m_bytAES_IV(x) = Byte.Parse(sSplit(x))
            Next
        End If

        If cmbEncryptAlg.Text.ToUpper.Contains("DES") Then
            'First remove the spaces
            sTemp = txtDesIV2_Key.Text.Replace(" ", "")
            sSplit = sTemp.Split(","c)
            'And now the array of bytes
            m_bytDES_IV = New Byte(mc_DES_IV_len - 1) {}
            'Stores the IV for Encryption/Decryption
            For x = 0 To mc_DES_IV_len - 1
                m_bytDES_IV(x) = Byte.Parse(sSplit(x))
            Next
        End If

        ' Unlike Check_IV_AES, the parsing above runs whatever mbReturn is. The result only
        ' reports whether the checks passed.
        Return mbReturn
    End Function

    Private Sub cmdEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                    Handles cmdEncrypt.Click
        Dim vCounter As Integer
        Dim sTemp As String


        ' This call also copies the key box into m_sKey, pads it and colours the box. It must
        ' therefore come before the m_sKey comparison below.
        If Me.CheckKeySymmetric_IsValid = False Then Exit Sub
        'Cancel Action
        If Me.txtSymetricPlainText.Text.Trim = "" Then Exit Sub
        'setup of screen
        txtECryptInfo.Text = ""
        txtSymetricCipherText.Text = ""
        ' m_sKey still equals mc_sKeyDefault when no valid key has been accepted this session.
        ' frmMain_Load and Reset_Key both set it that way.
        If (mc_sKeyDefault = m_sKey) Then
            MessageBox.Show("You have not set your Key for this session!", _
                "Need your key!", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        txtECryptInfo.Text &= "Key Length: " & m_sKey.Length & Environment.NewLine

        lblSymmetricCalcTime.Text = "Encryption in progess - Please wait...."
        lblSymmetricCalcTime.Refresh()

        Dim swTimer As Stopwatch = Stopwatch.StartNew()

        sTemp = txtSymetricPlainText.Text

        ' AES or Triple DES Encryption of text
        txtECryptInfo.Text &= "Passes: " & (cmbPasses.SelectedIndex + 1).ToString & Environment.NewLine
        ' Index 0 is "Rijndael (128 Bit)" and index 1 is "Triple DES", in the order frmMain_Load
        ' adds them.
        If cmbEncryptAlg.SelectedIndex = 0 Then
            'Test IV
            If Not Check_IV_AES() Then Exit Sub
            ' The loop runs SelectedIndex + 1 times. Choosing "3 Pass" (index 2) encrypts three
            ' times, each pass encrypting the previous cipher text.
            Do
                sTemp = Encrypt_Text_Rijndael(sTemp)
                vCounter += 1
            Loop Until vCounter > cmbPasses.SelectedIndex
            txtSymetricCipherText.Text = sTemp
            txtECryptInfo.Text &= "Type: Rijndael" & Environment.NewLine
        ElseIf cmbEncryptAlg.SelectedIndex = 1 Then
            If Not Check_IV_DES() Then Exit Sub
            Do
                sTemp = Encrypt_Text_TripleDes(sTemp)
                vCounter += 1
            Loop Until vCounter > cmbPasses.SelectedIndex
            txtSymetricCipherText.Text = sTemp
            txtECryptInfo.Text &= "Type: DES" & Environment.NewLine
        End If
        ' txtSymetricCipherText.Text is passed ByRef, so VB writes the marked-up string back into
        ' the text box.
        Attach_Encrypt_Start_End(txtSymetricCipherText.Text)
        txtECryptInfo.Text &= "Prepended header and post pended trailer" & Environment.NewLine

        ' The decimal and hex conversions also encode the header and trailer. cmdDecrypt_Click
        ' therefore has to convert back before it looks for the markers.
        If cmbOuputType.SelectedIndex = 1 Then
            txtSymetricCipherText.Text = Change_Raw_Encryption_2_Asc(txtSymetricCipherText.Text)
            ' Both converters return an empty string when they catch an exception. An empty box
            ' here signals that failure.
            If txtSymetricCipherText.Text = "" Then
                txtECryptInfo.Text &= "Problem changing Text to Decimal" & Environment.NewLine
            End If
        ElseIf cmbOuputType.SelectedIndex = 2 Then
            txtSymetricCipherText.Text = Change_Raw_Encryption_2_Hex(txtSymetricCipherText.Text)
            If txtSymetricCipherText.Text = "" Then
                txtECryptInfo.Text &= "Problem changing Text to Hexidecimal" & Environment.NewLine
            End If
        End If
        txtECryptInfo.Text &= "Cipher Text Length: " & txtSymetricCipherText.Text.Length & Environment.NewLine

        If chkEncrypt2ClipBoard.Checked = True Then
            'Clear the clipboard
            Clipboard.Clear()
            If txtSymetricCipherText.Text <> "" Then
                Clipboard.SetText(txtSymetricCipherText.Text)
                txtECryptInfo.Text &= "Encypted text posted to clipboard" & Environment.NewLine
            End If
        End If


        swTimer.Stop()
        lblSymmetricCalcTime.Text = "ms: " & swTimer.Elapsed.TotalMilliseconds
    End Sub

    Public Function GetRandom(ByVal Min As Integer, _
    ByVal Max As Integer) As Integer
        ' Random.Next excludes Max. GetRandom(2, 16) returns 2 to 15, and GetRandom(8, 8) returns
        ' 8 because equal bounds give Min.
        Dim Generator As System.Random = New System.Random()
        Return Generator.Next(Min, Max)
    End Function

    ''' <summary>
    ''' The length comes from GetRandom, and each character comes from a cryptographic random
    ''' source. A salt made with (8, 8) is always exactly 8 characters long.
    ''' </summary>
    Public Function GeneratePassword(ByVal Min As Integer, ByVal Max As Integer) As String

        Dim RANDOM_LIMIT As Integer
        Dim vCounter As Integer = 0
        Dim numb, vCharsLen As Integer
        Dim tmp_str As String
        Dim CHARS As String = ""
        ' CHARS concatenates three strings of 28, 20 and 28 characters, so vCharsLen is 76. Some
        ' characters appear twice and are more likely to be picked.
        Dim NUMBERS_ONLY As String = "12345678901234567890"
        Dim STRING_ONLY As String = "abcdefghijklmnopqrstuvwxyzyz"
        Dim STRING_ONLY_CAPS As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZYZ"
        CHARS += STRING_ONLY
        CHARS += NUMBERS_ONLY
        CHARS += STRING_ONLY_CAPS
        vCharsLen = Len(CHARS)
        RANDOM_LIMIT = GetRandom(Min, Max)
        Dim rng As RandomNumberGenerator = RandomNumberGenerator.Create()
        Dim bytRandom(3) As Byte
        tmp_str = ""
        For vCounter = 1 To RANDOM_LIMIT
            rng.GetBytes(bytRandom)
            ' Four random bytes form a UInt32, and Mod 76 plus 1 gives a 1-based position for Mid.
            ' For example, 100 Mod 76 = 24, which gives position 25, the letter "y".
            numb = CInt(BitConverter.ToUInt32(bytRandom, 0) Mod CUInt(vCharsLen)) + 1
            tmp_str = tmp_str & Mid(CHARS, numb, 1)
        Next vCounter
        Return tmp_str

    End Function

    Private Sub cmdDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cmdDecrypt.Click
        ' Decryption mirrors cmdEncrypt_Click in reverse: undo the output format, strip and check
        ' the markers, then run the same number of passes.
        Dim vCounter As Integer

        txtECryptInfo.Text = ""
        txtSymetricPlainText.Text = ""
        Dim sTemp As String = ""

        'check no cyper text
        If String.IsNullOrEmpty(txtSymetricCipherText.Text) Then
            ' Execution does not stop here. The empty text then goes through the format conversion
            ' and Check_Decrypt_Tests below.
            txtECryptInfo.Text = "Error: No text found on in cypher text box."
        End If

        txtECryptInfo.Text &= "Key Length: " & m_sKey.Length & Environment.NewLine
        txtECryptInfo.Text &= "Passes: " & (cmbPasses.SelectedIndex + 1).ToString & Environment.NewLine
        ' The format index must match the one used to encrypt: 1 is decimal, 2 is hexadecimal,
        ' anything else is raw.
        If cmbOuputType.SelectedIndex = 1 Then
            'is decimal
            sTemp = Change_Asc_Encryption_2_Raw(txtSymetricCipherText.Text)
            txtECryptInfo.Text &= "Format Type: DEC" & Environment.NewLine
        ElseIf cmbOuputType.SelectedIndex = 2 Then
            'is hexidecimal
            sTemp = Change_Hex_Encryption_2_Raw(txtSymetricCipherText.Text)
            txtECryptInfo.Text &= "Format Type: Hex" & Environment.NewLine
        Else
            'must be Raw
            sTemp = txtSymetricCipherText.Text
            txtECryptInfo.Text &= "Format Type: Raw" & Environment.NewLine
        End If

        txtECryptInfo.Text &= "Checking Prepended header and post pended trailer" & Environment.NewLine

        'Tests: Check size or true encrytion, and strip "-M-" and "-C-" if exist
        If Not (Check_Decrypt_Tests(sTemp)) Then Exit Sub

        lblSymmetricCalcTime.Text = "Decrypting - Please wait...."
        lblSymmetricCalcTime.Refresh()

        Dim swTimer As Stopwatch = Stopwatch.StartNew()

        If cmbEncryptAlg.SelectedIndex = 0 Then
            'Rijndael
            txtECryptInfo.Text &= "Type: Rijndael" & Environment.NewLine
            If Not Check_IV_AES() Then Exit Sub
            ' The pass count must equal the one used for encryption. Each Decrypt_Text_Rijndael
            ' call removes one layer, so a mismatch leaves cipher text or fails.
            Do
                sTemp = Decrypt_Text_Rijndael(sTemp)
                vCounter += 1
            Loop Until vCounter > cmbPasses.SelectedIndex

            txtSymetricPlainText.Text = sTemp
        ElseIf cmbEncryptAlg.SelectedIndex = 1 Then
            'Triple DES
            txtECryptInfo.Text &= "Type: DES" & Environment.NewLine
            If Not Check_IV_DES() Then Exit Sub
            Do
                sTemp = Decrypt_Text_TripleDes(sTemp)
                vCounter += 1
            Loop Until vCounter > cmbPasses.SelectedIndex
            txtSymetricPlainText.Text = sTemp
        End If

        swTimer.Stop()
        lblSymmetricCalcTime.Text = "ms: " & swTimer.Elapsed.TotalMilliseconds
        txtECryptInfo.Text &= "Plain text posted" & Environment.NewLine
    End Sub

    '-------------------------------------------------------------------------------
    Private Function Check_Decrypt_Tests(ByRef sTemp As String) As Boolean
        ' All three checks run even after a failure. txtSymetricPlainText shows the last format
        ' message set, and the key warning appears as a message box.
        Dim mbReturn As Boolean = True
        'Check if there is a key
        If (mc_sKeyDefault = m_sKey) Then
            MessageBox.Show("You have not set your Key for this session!", _
                "Need your key!", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button1)
            mbReturn = False
        End If

        'Check strip on Start (-M-) and End (-C-) or fail
        If Not (Check_Strip_Encrypt_String(sTemp)) Then
            txtSymetricPlainText.Text = "Format of Encrypted text Strip problem.  May not be a complete string or includes extra text?"
            mbReturn = False
        End If
        'insure Base64 string or fail
        If Not (Test_Decrypt_Base64(sTemp)) Then
            txtSymetricPlainText.Text = "Format of Encrypted text Base 64 problem.  May not be a complete string or includes extra text?"
            mbReturn = False
        End If
        Return mbReturn
    End Function

    Private Sub cmdDecryptFromClipBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cmdDecryptFromClipBoard.Click
        'check no cyper text
        If Clipboard.ContainsText Then
            ' The clipboard text replaces the cipher box, then the normal decrypt handler runs
            ' with the current format, algorithm and pass settings.
            txtSymetricCipherText.Text = Clipboard.GetText
            cmdDecrypt_Click(sender, e)
        Else
            txtECryptInfo.Text = "Error: No text found on clipboard."
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        Dim sTemp As String

        Me.Text = "Crypt_Trainer - by tm"
        txtSymmetricKey.Text = mc_sKeyDefault


        ' mc_KEYS_PATH is created at startup if absent, so later code can count on the folder
        ' existing.
        If Not Directory.Exists(mc_KEYS_PATH) Then
            Directory.CreateDirectory(mc_KEYS_PATH)
        End If

        With cmbDHIndex
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("3")
            .Items.Add("4")
            .Items.Add("5")
            .Items.Add("6")
            .Items.Add("7")
            .Items.Add("8")
            ' Index 1 preselects "2", not "1".
            .SelectedIndex = 1
        End With

        ' The item order here gives each SelectedIndex its meaning in the encrypt and decrypt
        ' handlers. Reordering these items changes which branch runs.
        With cmbPasses
            .Items.Add("1 Pass")
            .Items.Add("2 Pass")
            .Items.Add("3 Pass")
            .Items.Add("4 Pass")
            .Items.Add("5 Pass")
            .SelectedIndex = 0
        End With

        With cmbEncryptAlg
            .Items.Add("Rijndael (128 Bit)")
            .Items.Add("Triple DES")
            .SelectedIndex = 0
        End With

        With cmbEncodeType
            .Items.Add("hex")
            .Items.Add("base64")
            .Items.Add("dec")
            .SelectedIndex = 0
        End With

        With cmbFullRsaTypeOutput
            .Items.Add("Raw Encrypted Text")
            .Items.Add("hex")
            .Items.Add("base64")
            .Items.Add("url")
            .SelectedIndex = 0
        End With

        ' Indexes 0 to 2 map to raw, decimal and hexadecimal in both cmdEncrypt_Click and
        ' cmdDecrypt_Click.
        With cmbOuputType
            .Items.Add("Raw Encrypted Text")
            .Items.Add("Decimal")
            .Items.Add("Hexidecimal")
            .SelectedIndex = 0
        End With

        ' Starting with the default key makes encrypt and decrypt refuse to run until
        ' CheckKeySymmetric_IsValid accepts a user key.
        m_sKey = mc_sKeyDefault

        sTemp = "--------------------------------" & Environment.NewLine
        sTemp &= "This section demonstrates password hashing, salting, and Password-Based Key Derivation" & Environment.NewLine
        sTemp &= "See RFC 2898 for PBKDF functions" & Environment.NewLine
        sTemp &= "SALT: the salt is not kept secret and is different for each user" & Environment.NewLine
        sTemp &= "SALT: the salt is is appended to the users password" & Environment.NewLine
        sTemp &= "SALT: the salt is help defeat attacks due to same password use, or rainbow tables" & Environment.NewLine
        sTemp &= "PBKDF: Implements the password + salt + number of iterations" & Environment.NewLine
        sTemp &= "PBKDF: Is slowing down the attack by forcing the attacking systems to cycle iterations" & Environment.NewLine
        LBLPasswordsPBKDF.Text = sTemp
    End Sub

    Private Function CheckKeySymmetric_IsValid() As Boolean
        'Allow spaces in name
        If Len(txtSymmetricKey.Text) < 2 Then
            m_sKey = mc_sKeyDefault
            txtECryptInfo.Text &= "Key Set not set properly" & Environment.NewLine
            MessageBox.Show("Key can't be empty, please try again!", "Need a key!", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button1)
            Me.txtSymmetricKey.BackColor = System.Drawing.Color.Coral
            Return False
        Else
            ' Typing the default text itself is refused, but m_sKey keeps whatever it held before.
            If (txtSymmetricKey.Text = mc_sKeyDefault) Then
                txtECryptInfo.Text &= "Key Set is the Default and will not work!" & Environment.NewLine
                Me.txtSymmetricKey.BackColor = System.Drawing.Color.Coral
                Return False
            Else
                m_sKey = txtSymmetricKey.Text
                txtECryptInfo.Text &= "Key Set Changed. Len = " & m_sKey.Length & Environment.NewLine
                Me.txtSymmetricKey.BackColor = System.Drawing.Color.LimeGreen
                ' Short keys are filled with "A" up to mc_DESKeyLen. The key "ab" becomes "ab"
                ' followed by mc_DESKeyLen - 2 letters "A". The box still shows the unpadded text.
                If m_sKey.Length < mc_DESKeyLen Then
                    Do While m_sKey.Length < mc_DESKeyLen
                        m_sKey &= "A"
                    Loop
                End If
                If cmbEncryptAlg.Text.ToUpper.Contains("DES") Then
                    For vCount As Integer = 0 To (mc_DESKeyLen - 1)
                        If vCount = 0 Then
                        Else
                        End If

                    Next
                End If
                Return True
            End If
        End If
    End Function

    '-------------------------------------------------------------------------------
    Private Function Change_Hex_Encryption_2_Raw(ByRef eString As String) As String
        Dim sTemp As String = ""
        Dim sChunk As String = ""
        Dim sHexNum As String = ""

        Try
            sTemp = eString

            ' Odd-length input skips the loop and returns an empty string.
            If Not (sTemp.Length Mod 2 = 0) Then
                'Not even
            Else
                Do Until sTemp.Length = 0
                    sChunk = sTemp.Substring(0, 2)  'Extract two Characters
                    ' Each pair of hex digits becomes a character code. "4A" parses to 74, and
                    ' Chr(74) gives "J".
                    sChunk = Int32.Parse(sChunk, System.Globalization.NumberStyles.HexNumber).ToString
                    sHexNum &= Chr(CInt(sChunk))
                    sTemp = sTemp.Substring(2, sTemp.Length - 2) 'remove two characters from the input
                Loop
            End If

            Return sHexNum
        Catch excp As Exception
            txtECryptInfo.Text &= "Problem changing hex to raw text format" & Environment.NewLine
            Return ""
        End Try

    End Function

    Private Function Change_Asc_Encryption_2_Raw(ByRef eString As String) As String
        Dim sTemp As String = ""
        Dim sChunk As String = ""
        Dim sHexNum As String = ""

        Try
            sTemp = eString

            ' Input whose length is not a multiple of three skips the loop and returns an empty
            ' string.
            If Not (sTemp.Length Mod 3 = 0) Then
                'Not a multiple of three
            Else
                Do Until sTemp.Length = 0
                    sChunk = sTemp.Substring(0, 3)  'Extract three Characters
                    ' CInt reads the three digits as decimal, so "065" becomes 65 and then "A". A
                    ' chunk that is not a number throws and lands in the Catch.
                    sChunk = Chr(CInt(sChunk)).ToString
                    sHexNum &= sChunk

                    sTemp = sTemp.Substring(3, sTemp.Length - 3) 'remove three characters from the input
                Loop
            End If

            Return sHexNum
        Catch excp As Exception
            txtECryptInfo.Text &= "Problem changing asw to raw text format" & Environment.NewLine
            Return ""
        End Try

    End Function

    Private Function Change_Raw_Encryption_2_Asc(ByRef eString As String) As String
        Dim sTemp As String = ""
        Dim sChunk As String = ""
        Dim sHexNum As String = ""

        Try
            sTemp = eString

            Do Until sTemp.Length = 0
                sChunk = sTemp.Substring(0, 1)
                ' Every character becomes its Asc code padded to three digits. "A" gives "065", so
                ' the output is three times the input length, which is what
                ' Change_Asc_Encryption_2_Raw expects.
                sChunk = Asc(sChunk).ToString("000")
                sHexNum &= sChunk

                sTemp = sTemp.Substring(1, sTemp.Length - 1) 'remove one character from the input
            Loop

            Return sHexNum
        Catch excp As Exception
            txtECryptInfo.Text &= "Problem changing raw text to asc format" & Environment.NewLine
            Return ""
        End Try

    End Function

    Private Function Change_Raw_Encryption_2_Hex(ByRef eString As String) As String
        Dim sTemp As String = ""
        Dim sChunk As String = ""
        Dim sHexNum As String = ""

        Try
            sTemp = eString

            Do Until sTemp.Length = 0
                sChunk = sTemp.Substring(0, 1)
                ' Hex gives no leading zero, so codes below 16 are padded. A line feed (10) gives
                ' "A", which is padded to "0A" and keeps every character at exactly two digits.
                sChunk = Hex(Asc(sChunk)).PadLeft(2, "0"c)
                sHexNum &= sChunk

                sTemp = sTemp.Substring(1, sTemp.Length - 1) 'remove one character from the input
            Loop

            Return sHexNum
        Catch excp As Exception
            txtECryptInfo.Text &= "Problem changing raw text to hex format" & Environment.NewLine
            Return ""
        End Try

    End Function

    Private Sub cmdDefaultIV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefaultIV.Click

        ' The two boxes hold 16 and 8 comma-separated numbers, in the format Check_IV_AES and
        ' Check_IV_DES parse. They only take effect on the next encrypt or decrypt.
        txtIV.Text = "121, 241, 10, 1, 132, 74, 11, 39, 255, 91, 45, 78, 14, 211, 15, 16"
        txtDesIV2_Key.Text = "65, 110, 68, 26, 69, 178, 200, 219"

        cmbEncryptAlg.SelectedIndex = 0
        cmbPasses.SelectedIndex = 0
        cmbOuputType.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Puts the key back in the state that makes encrypt and decrypt refuse to run until a new key
    ''' is accepted.
    ''' </summary>
    Private Sub Reset_Key()
        txtSymmetricKey.Text = mc_sKeyDefault
        m_sKey = mc_sKeyDefault
        txtSymmetricKey.BackColor = System.Drawing.Color.Coral
    End Sub

    Private Sub cmbEncryptAlg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEncryptAlg.SelectedIndexChanged
        ' Only the "Triple DES" item contains "DES", so the DES IV box is editable only when that
        ' algorithm is selected.
        If cmbEncryptAlg.Text.ToUpper.Contains("DES") Then
            txtDesIV2_Key.Enabled = True     'Native
        Else
            txtDesIV2_Key.Enabled = False    'Rijn
        End If

    End Sub

End Class
