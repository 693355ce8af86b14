Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtSymetricPlainText = New System.Windows.Forms.TextBox()
        Me.txtSymetricCipherText = New System.Windows.Forms.TextBox()
        Me.cmdDecryptFromClipBoard = New System.Windows.Forms.Button()
        Me.cmdEncrypt = New System.Windows.Forms.Button()
        Me.cmdDecrypt = New System.Windows.Forms.Button()
        Me.cmbPasses = New System.Windows.Forms.ComboBox()
        Me.cmbOuputType = New System.Windows.Forms.ComboBox()
        Me.cmbEncryptAlg = New System.Windows.Forms.ComboBox()
        Me.chkEncrypt2ClipBoard = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtECryptInfo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIV = New System.Windows.Forms.TextBox()
        Me.cmdDefaultIV = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDesIV2_Key = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.symmetric = New System.Windows.Forms.TabPage()
        Me.CmdTextSynThree = New System.Windows.Forms.Button()
        Me.CmdClearSymText = New System.Windows.Forms.Button()
        Me.CmdTextSynTwo = New System.Windows.Forms.Button()
        Me.CmdTextSynOne = New System.Windows.Forms.Button()
        Me.CmdSetRandomPassword = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblSymmetricCalcTime = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSymmetricKey = New System.Windows.Forms.TextBox()
        Me.DoT_NET_RSA = New System.Windows.Forms.TabPage()
        Me.CmdDotNet3 = New System.Windows.Forms.Button()
        Me.CmdDotNetClear = New System.Windows.Forms.Button()
        Me.CmdDotNet2 = New System.Windows.Forms.Button()
        Me.CmdDotNet1 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblDotNetCalcTime = New System.Windows.Forms.Label()
        Me.cmdDecryptwPrivateKey = New System.Windows.Forms.Button()
        Me.cmdDecryptwPublicKey = New System.Windows.Forms.Button()
        Me.cmdEncryptwPrivateKey = New System.Windows.Forms.Button()
        Me.cmdEncryptwPublicKey = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblPrivKey = New System.Windows.Forms.Label()
        Me.lblPublicKey = New System.Windows.Forms.Label()
        Me.txtRSACipherText = New System.Windows.Forms.TextBox()
        Me.txtRSAPlainText = New System.Windows.Forms.TextBox()
        Me.cmdGenRSAKeys = New System.Windows.Forms.Button()
        Me.txtRSAPrivateKey = New System.Windows.Forms.TextBox()
        Me.txtRSAPublicKey = New System.Windows.Forms.TextBox()
        Me.cmbRSAKeySize = New System.Windows.Forms.ComboBox()
        Me.Full_RSA = New System.Windows.Forms.TabPage()
        Me.CmdTextFullRSA3 = New System.Windows.Forms.Button()
        Me.CmdTextFullRSAClear = New System.Windows.Forms.Button()
        Me.CmdTextFullRSA2 = New System.Windows.Forms.Button()
        Me.CmdTextFullRSA1 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmdClearFullRsaAll = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbFullRsaTypeOutput = New System.Windows.Forms.ComboBox()
        Me.lblFullRsaCalcTime = New System.Windows.Forms.Label()
        Me.cmdLoadExtPublicKey = New System.Windows.Forms.Button()
        Me.cmdFullRsaDecryptwPrivate = New System.Windows.Forms.Button()
        Me.cmdFullRsaDecryptwPublic = New System.Windows.Forms.Button()
        Me.cmdLoadFullRSAKeys = New System.Windows.Forms.Button()
        Me.cmdSaveFullRSAKeys = New System.Windows.Forms.Button()
        Me.cmdFullRsaEncryptwPrivate = New System.Windows.Forms.Button()
        Me.cmdFullRSAEncryptwPublic = New System.Windows.Forms.Button()
        Me.lblFullRsaCipherText = New System.Windows.Forms.Label()
        Me.lblFullRSAPlainText = New System.Windows.Forms.Label()
        Me.lblFullRsaPrivate = New System.Windows.Forms.Label()
        Me.lblFullRsaPublic = New System.Windows.Forms.Label()
        Me.txtFullRSACipher = New System.Windows.Forms.TextBox()
        Me.txtFullRSAPlainText = New System.Windows.Forms.TextBox()
        Me.cmdFullRSAGenerate = New System.Windows.Forms.Button()
        Me.txtFullRSAPrivate = New System.Windows.Forms.TextBox()
        Me.txtFullRSAPublic = New System.Windows.Forms.TextBox()
        Me.cmbFullRSAKeySize = New System.Windows.Forms.ComboBox()
        Me.PGP = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CmbPGPBits = New System.Windows.Forms.ComboBox()
        Me.ChkEncryptRSA = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPublicRSA = New System.Windows.Forms.TextBox()
        Me.txtPGPPassword = New System.Windows.Forms.TextBox()
        Me.LBLPGP_RSA = New System.Windows.Forms.Label()
        Me.txtencryptedRSAPEM = New System.Windows.Forms.TextBox()
        Me.cmdGenRSACert = New System.Windows.Forms.Button()
        Me.Encoding = New System.Windows.Forms.TabPage()
        Me.CmdEncode3 = New System.Windows.Forms.Button()
        Me.CmdEncodeClear = New System.Windows.Forms.Button()
        Me.CmdEncode2 = New System.Windows.Forms.Button()
        Me.CmdEncode1 = New System.Windows.Forms.Button()
        Me.txtEncodedText = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbEncodeType = New System.Windows.Forms.ComboBox()
        Me.txtEncodePlainText = New System.Windows.Forms.TextBox()
        Me.cmdDecode = New System.Windows.Forms.Button()
        Me.cmdEncode = New System.Windows.Forms.Button()
        Me.anXoR = New System.Windows.Forms.TabPage()
        Me.CmdClearXORCacl = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblPhaseBits = New System.Windows.Forms.Label()
        Me.lblXoRdBits = New System.Windows.Forms.Label()
        Me.txtXorDBits = New System.Windows.Forms.TextBox()
        Me.txtPhraseBits = New System.Windows.Forms.TextBox()
        Me.lblPlainTextBits = New System.Windows.Forms.Label()
        Me.txtPlainTexttoBits = New System.Windows.Forms.TextBox()
        Me.cmdXoRReverseScramble = New System.Windows.Forms.Button()
        Me.cmdXoRScramble = New System.Windows.Forms.Button()
        Me.lblXoRdScambledText = New System.Windows.Forms.Label()
        Me.txtXoRScrambledText = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtXoRPlainText = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtXoRPassPhrase = New System.Windows.Forms.TextBox()
        Me.dh = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtDHOutPut = New System.Windows.Forms.TextBox()
        Me.cmdDHCalc = New System.Windows.Forms.Button()
        Me.cmbDHIndex = New System.Windows.Forms.ComboBox()
        Me.tabCRLList = New System.Windows.Forms.TabPage()
        Me.CmdThreadedGetCRLs = New System.Windows.Forms.Button()
        Me.CmdCancelCertGet = New System.Windows.Forms.Button()
        Me.lblCertProcess = New System.Windows.Forms.Label()
        Me.cmdGetCRLs = New System.Windows.Forms.Button()
        Me.txtPath2check = New System.Windows.Forms.TextBox()
        Me.txtCRLPaths = New System.Windows.Forms.TextBox()
        Me.TabPasswords = New System.Windows.Forms.TabPage()
        Me.CmdNewSalt = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CmdRunPassword = New System.Windows.Forms.Button()
        Me.LBLPasswordsPBKDF = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.NumUpDwnPBKDF = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtPBKDFSalt = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TxtPBKDFSaltSha1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtSALTBasic = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtBasicSaltSha1 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtBasicSha1 = New System.Windows.Forms.TextBox()
        Me.LblPasswords = New System.Windows.Forms.Label()
        Me.CmdRandomPwd = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtPasswords = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtBasicSha2 = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.symmetric.SuspendLayout()
        Me.DoT_NET_RSA.SuspendLayout()
        Me.Full_RSA.SuspendLayout()
        Me.PGP.SuspendLayout()
        Me.Encoding.SuspendLayout()
        Me.anXoR.SuspendLayout()
        Me.dh.SuspendLayout()
        Me.tabCRLList.SuspendLayout()
        Me.TabPasswords.SuspendLayout()
        CType(Me.NumUpDwnPBKDF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSymetricPlainText
        '
        Me.txtSymetricPlainText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSymetricPlainText.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSymetricPlainText.Location = New System.Drawing.Point(83, 201)
        Me.txtSymetricPlainText.Multiline = True
        Me.txtSymetricPlainText.Name = "txtSymetricPlainText"
        Me.txtSymetricPlainText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSymetricPlainText.Size = New System.Drawing.Size(615, 105)
        Me.txtSymetricPlainText.TabIndex = 0
        '
        'txtSymetricCipherText
        '
        Me.txtSymetricCipherText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSymetricCipherText.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSymetricCipherText.Location = New System.Drawing.Point(6, 403)
        Me.txtSymetricCipherText.Multiline = True
        Me.txtSymetricCipherText.Name = "txtSymetricCipherText"
        Me.txtSymetricCipherText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSymetricCipherText.Size = New System.Drawing.Size(692, 88)
        Me.txtSymetricCipherText.TabIndex = 1
        '
        'cmdDecryptFromClipBoard
        '
        Me.cmdDecryptFromClipBoard.Location = New System.Drawing.Point(537, 312)
        Me.cmdDecryptFromClipBoard.Name = "cmdDecryptFromClipBoard"
        Me.cmdDecryptFromClipBoard.Size = New System.Drawing.Size(140, 31)
        Me.cmdDecryptFromClipBoard.TabIndex = 2
        Me.cmdDecryptFromClipBoard.Text = "Decrypt Clipboard"
        Me.cmdDecryptFromClipBoard.UseVisualStyleBackColor = True
        '
        'cmdEncrypt
        '
        Me.cmdEncrypt.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdEncrypt.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdEncrypt.FlatAppearance.BorderSize = 2
        Me.cmdEncrypt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.cmdEncrypt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdEncrypt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEncrypt.ForeColor = System.Drawing.Color.Yellow
        Me.cmdEncrypt.Location = New System.Drawing.Point(83, 313)
        Me.cmdEncrypt.Name = "cmdEncrypt"
        Me.cmdEncrypt.Size = New System.Drawing.Size(157, 30)
        Me.cmdEncrypt.TabIndex = 3
        Me.cmdEncrypt.Text = "Encrypt Plain Text Input"
        Me.cmdEncrypt.UseVisualStyleBackColor = False
        '
        'cmdDecrypt
        '
        Me.cmdDecrypt.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdDecrypt.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.cmdDecrypt.FlatAppearance.BorderSize = 2
        Me.cmdDecrypt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdDecrypt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Magenta
        Me.cmdDecrypt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDecrypt.ForeColor = System.Drawing.Color.Yellow
        Me.cmdDecrypt.Location = New System.Drawing.Point(552, 370)
        Me.cmdDecrypt.Name = "cmdDecrypt"
        Me.cmdDecrypt.Size = New System.Drawing.Size(125, 30)
        Me.cmdDecrypt.TabIndex = 4
        Me.cmdDecrypt.Text = "DeCrypt Cipher Text"
        Me.cmdDecrypt.UseVisualStyleBackColor = False
        '
        'cmbPasses
        '
        Me.cmbPasses.FormattingEnabled = True
        Me.cmbPasses.Location = New System.Drawing.Point(36, 34)
        Me.cmbPasses.Name = "cmbPasses"
        Me.cmbPasses.Size = New System.Drawing.Size(97, 21)
        Me.cmbPasses.TabIndex = 5
        Me.cmbPasses.Text = "1 Pass"
        '
        'cmbOuputType
        '
        Me.cmbOuputType.FormattingEnabled = True
        Me.cmbOuputType.Location = New System.Drawing.Point(173, 34)
        Me.cmbOuputType.Name = "cmbOuputType"
        Me.cmbOuputType.Size = New System.Drawing.Size(139, 21)
        Me.cmbOuputType.TabIndex = 6
        Me.cmbOuputType.Text = "Raw Encrypted Text"
        '
        'cmbEncryptAlg
        '
        Me.cmbEncryptAlg.FormattingEnabled = True
        Me.cmbEncryptAlg.Location = New System.Drawing.Point(345, 34)
        Me.cmbEncryptAlg.Name = "cmbEncryptAlg"
        Me.cmbEncryptAlg.Size = New System.Drawing.Size(138, 21)
        Me.cmbEncryptAlg.TabIndex = 7
        Me.cmbEncryptAlg.Text = "Rijndael (128 Bit)"
        '
        'chkEncrypt2ClipBoard
        '
        Me.chkEncrypt2ClipBoard.AutoSize = True
        Me.chkEncrypt2ClipBoard.Checked = True
        Me.chkEncrypt2ClipBoard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEncrypt2ClipBoard.Location = New System.Drawing.Point(424, 313)
        Me.chkEncrypt2ClipBoard.Name = "chkEncrypt2ClipBoard"
        Me.chkEncrypt2ClipBoard.Size = New System.Drawing.Size(107, 17)
        Me.chkEncrypt2ClipBoard.TabIndex = 8
        Me.chkEncrypt2ClipBoard.Text = "Send 2 Clipboard"
        Me.chkEncrypt2ClipBoard.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Set Pass Count"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(173, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Set Ouput/Input Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(345, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Encryption Algorithm Type"
        '
        'txtECryptInfo
        '
        Me.txtECryptInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtECryptInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtECryptInfo.Location = New System.Drawing.Point(6, 511)
        Me.txtECryptInfo.Multiline = True
        Me.txtECryptInfo.Name = "txtECryptInfo"
        Me.txtECryptInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtECryptInfo.Size = New System.Drawing.Size(692, 151)
        Me.txtECryptInfo.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(9, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(360, 16)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Input Text To Encrypt - Or Ouput Text Decrypted (Plain Text)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(6, 384)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(363, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Encrypted Text (Cipher Text -M and C- Unique) (base64 raw)"
        '
        'txtIV
        '
        Me.txtIV.Location = New System.Drawing.Point(15, 105)
        Me.txtIV.Margin = New System.Windows.Forms.Padding(2)
        Me.txtIV.Name = "txtIV"
        Me.txtIV.Size = New System.Drawing.Size(526, 20)
        Me.txtIV.TabIndex = 21
        Me.txtIV.Text = "121, 241, 10, 1, 132, 74, 11, 39, 255, 91, 45, 78, 14, 211, 22, 62"
        '
        'cmdDefaultIV
        '
        Me.cmdDefaultIV.Location = New System.Drawing.Point(508, 28)
        Me.cmdDefaultIV.Name = "cmdDefaultIV"
        Me.cmdDefaultIV.Size = New System.Drawing.Size(153, 27)
        Me.cmdDefaultIV.TabIndex = 22
        Me.cmdDefaultIV.Text = "Restore Defaults"
        Me.cmdDefaultIV.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(6, 492)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 16)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Notes"
        '
        'txtDesIV2_Key
        '
        Me.txtDesIV2_Key.Enabled = False
        Me.txtDesIV2_Key.Location = New System.Drawing.Point(25, 147)
        Me.txtDesIV2_Key.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDesIV2_Key.Name = "txtDesIV2_Key"
        Me.txtDesIV2_Key.Size = New System.Drawing.Size(526, 20)
        Me.txtDesIV2_Key.TabIndex = 24
        Me.txtDesIV2_Key.Text = "65, 110, 68, 26, 69, 178, 200, 219"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.symmetric)
        Me.TabControl1.Controls.Add(Me.DoT_NET_RSA)
        Me.TabControl1.Controls.Add(Me.Full_RSA)
        Me.TabControl1.Controls.Add(Me.PGP)
        Me.TabControl1.Controls.Add(Me.Encoding)
        Me.TabControl1.Controls.Add(Me.anXoR)
        Me.TabControl1.Controls.Add(Me.dh)
        Me.TabControl1.Controls.Add(Me.TabPasswords)
        Me.TabControl1.Controls.Add(Me.tabCRLList)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(712, 695)
        Me.TabControl1.TabIndex = 25
        '
        'symmetric
        '
        Me.symmetric.Controls.Add(Me.CmdTextSynThree)
        Me.symmetric.Controls.Add(Me.CmdClearSymText)
        Me.symmetric.Controls.Add(Me.CmdTextSynTwo)
        Me.symmetric.Controls.Add(Me.CmdTextSynOne)
        Me.symmetric.Controls.Add(Me.CmdSetRandomPassword)
        Me.symmetric.Controls.Add(Me.Label16)
        Me.symmetric.Controls.Add(Me.lblSymmetricCalcTime)
        Me.symmetric.Controls.Add(Me.Label15)
        Me.symmetric.Controls.Add(Me.Label14)
        Me.symmetric.Controls.Add(Me.Label13)
        Me.symmetric.Controls.Add(Me.txtSymmetricKey)
        Me.symmetric.Controls.Add(Me.txtSymetricPlainText)
        Me.symmetric.Controls.Add(Me.txtDesIV2_Key)
        Me.symmetric.Controls.Add(Me.txtSymetricCipherText)
        Me.symmetric.Controls.Add(Me.cmdDefaultIV)
        Me.symmetric.Controls.Add(Me.Label4)
        Me.symmetric.Controls.Add(Me.txtIV)
        Me.symmetric.Controls.Add(Me.cmdDecryptFromClipBoard)
        Me.symmetric.Controls.Add(Me.Label3)
        Me.symmetric.Controls.Add(Me.cmdEncrypt)
        Me.symmetric.Controls.Add(Me.Label2)
        Me.symmetric.Controls.Add(Me.cmdDecrypt)
        Me.symmetric.Controls.Add(Me.Label1)
        Me.symmetric.Controls.Add(Me.cmbEncryptAlg)
        Me.symmetric.Controls.Add(Me.chkEncrypt2ClipBoard)
        Me.symmetric.Controls.Add(Me.cmbOuputType)
        Me.symmetric.Controls.Add(Me.cmbPasses)
        Me.symmetric.Controls.Add(Me.txtECryptInfo)
        Me.symmetric.Controls.Add(Me.Label6)
        Me.symmetric.Controls.Add(Me.Label5)
        Me.symmetric.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.symmetric.Location = New System.Drawing.Point(4, 22)
        Me.symmetric.Name = "symmetric"
        Me.symmetric.Padding = New System.Windows.Forms.Padding(3)
        Me.symmetric.Size = New System.Drawing.Size(704, 669)
        Me.symmetric.TabIndex = 0
        Me.symmetric.Text = "Symmetric"
        Me.symmetric.UseVisualStyleBackColor = True
        '
        'CmdTextSynThree
        '
        Me.CmdTextSynThree.Location = New System.Drawing.Point(12, 253)
        Me.CmdTextSynThree.Name = "CmdTextSynThree"
        Me.CmdTextSynThree.Size = New System.Drawing.Size(65, 24)
        Me.CmdTextSynThree.TabIndex = 65
        Me.CmdTextSynThree.Text = "Text 3 >>"
        Me.CmdTextSynThree.UseVisualStyleBackColor = True
        '
        'CmdClearSymText
        '
        Me.CmdClearSymText.Location = New System.Drawing.Point(12, 280)
        Me.CmdClearSymText.Name = "CmdClearSymText"
        Me.CmdClearSymText.Size = New System.Drawing.Size(65, 24)
        Me.CmdClearSymText.TabIndex = 64
        Me.CmdClearSymText.Text = "Clear"
        Me.CmdClearSymText.UseVisualStyleBackColor = True
        '
        'CmdTextSynTwo
        '
        Me.CmdTextSynTwo.Location = New System.Drawing.Point(12, 227)
        Me.CmdTextSynTwo.Name = "CmdTextSynTwo"
        Me.CmdTextSynTwo.Size = New System.Drawing.Size(65, 24)
        Me.CmdTextSynTwo.TabIndex = 63
        Me.CmdTextSynTwo.Text = "Text 2 >>"
        Me.CmdTextSynTwo.UseVisualStyleBackColor = True
        '
        'CmdTextSynOne
        '
        Me.CmdTextSynOne.Location = New System.Drawing.Point(12, 201)
        Me.CmdTextSynOne.Name = "CmdTextSynOne"
        Me.CmdTextSynOne.Size = New System.Drawing.Size(65, 24)
        Me.CmdTextSynOne.TabIndex = 62
        Me.CmdTextSynOne.Text = "Text 1 >>"
        Me.CmdTextSynOne.UseVisualStyleBackColor = True
        '
        'CmdSetRandomPassword
        '
        Me.CmdSetRandomPassword.Location = New System.Drawing.Point(12, 67)
        Me.CmdSetRandomPassword.Name = "CmdSetRandomPassword"
        Me.CmdSetRandomPassword.Size = New System.Drawing.Size(106, 24)
        Me.CmdSetRandomPassword.TabIndex = 61
        Me.CmdSetRandomPassword.Text = "Random Pwd"
        Me.CmdSetRandomPassword.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Location = New System.Drawing.Point(150, 352)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(333, 16)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "Note: Symmetric is fast and same inputs = same output."
        '
        'lblSymmetricCalcTime
        '
        Me.lblSymmetricCalcTime.AutoSize = True
        Me.lblSymmetricCalcTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSymmetricCalcTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSymmetricCalcTime.Location = New System.Drawing.Point(286, 314)
        Me.lblSymmetricCalcTime.Name = "lblSymmetricCalcTime"
        Me.lblSymmetricCalcTime.Size = New System.Drawing.Size(83, 16)
        Me.lblSymmetricCalcTime.TabIndex = 59
        Me.lblSymmetricCalcTime.Text = "Milliseconds"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(562, 70)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Password"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(562, 147)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "DES Key or IV"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(551, 108)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Initialization Vector"
        '
        'txtSymmetricKey
        '
        Me.txtSymmetricKey.BackColor = System.Drawing.Color.Coral
        Me.txtSymmetricKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymmetricKey.Location = New System.Drawing.Point(123, 67)
        Me.txtSymmetricKey.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSymmetricKey.MaxLength = 34
        Me.txtSymmetricKey.Name = "txtSymmetricKey"
        Me.txtSymmetricKey.Size = New System.Drawing.Size(428, 26)
        Me.txtSymmetricKey.TabIndex = 25
        Me.txtSymmetricKey.Text = "mc_sKeyDefault"
        '
        'DoT_NET_RSA
        '
        Me.DoT_NET_RSA.Controls.Add(Me.CmdDotNet3)
        Me.DoT_NET_RSA.Controls.Add(Me.CmdDotNetClear)
        Me.DoT_NET_RSA.Controls.Add(Me.CmdDotNet2)
        Me.DoT_NET_RSA.Controls.Add(Me.CmdDotNet1)
        Me.DoT_NET_RSA.Controls.Add(Me.Label17)
        Me.DoT_NET_RSA.Controls.Add(Me.lblDotNetCalcTime)
        Me.DoT_NET_RSA.Controls.Add(Me.cmdDecryptwPrivateKey)
        Me.DoT_NET_RSA.Controls.Add(Me.cmdDecryptwPublicKey)
        Me.DoT_NET_RSA.Controls.Add(Me.cmdEncryptwPrivateKey)
        Me.DoT_NET_RSA.Controls.Add(Me.cmdEncryptwPublicKey)
        Me.DoT_NET_RSA.Controls.Add(Me.Label10)
        Me.DoT_NET_RSA.Controls.Add(Me.Label9)
        Me.DoT_NET_RSA.Controls.Add(Me.lblPrivKey)
        Me.DoT_NET_RSA.Controls.Add(Me.lblPublicKey)
        Me.DoT_NET_RSA.Controls.Add(Me.txtRSACipherText)
        Me.DoT_NET_RSA.Controls.Add(Me.txtRSAPlainText)
        Me.DoT_NET_RSA.Controls.Add(Me.cmdGenRSAKeys)
        Me.DoT_NET_RSA.Controls.Add(Me.txtRSAPrivateKey)
        Me.DoT_NET_RSA.Controls.Add(Me.txtRSAPublicKey)
        Me.DoT_NET_RSA.Controls.Add(Me.cmbRSAKeySize)
        Me.DoT_NET_RSA.Location = New System.Drawing.Point(4, 22)
        Me.DoT_NET_RSA.Name = "DoT_NET_RSA"
        Me.DoT_NET_RSA.Padding = New System.Windows.Forms.Padding(3)
        Me.DoT_NET_RSA.Size = New System.Drawing.Size(704, 669)
        Me.DoT_NET_RSA.TabIndex = 1
        Me.DoT_NET_RSA.Text = "DoT_NET_RSA"
        Me.DoT_NET_RSA.UseVisualStyleBackColor = True
        '
        'CmdDotNet3
        '
        Me.CmdDotNet3.Location = New System.Drawing.Point(17, 360)
        Me.CmdDotNet3.Name = "CmdDotNet3"
        Me.CmdDotNet3.Size = New System.Drawing.Size(65, 24)
        Me.CmdDotNet3.TabIndex = 69
        Me.CmdDotNet3.Text = "Text 3 >>"
        Me.CmdDotNet3.UseVisualStyleBackColor = True
        '
        'CmdDotNetClear
        '
        Me.CmdDotNetClear.Location = New System.Drawing.Point(17, 387)
        Me.CmdDotNetClear.Name = "CmdDotNetClear"
        Me.CmdDotNetClear.Size = New System.Drawing.Size(65, 24)
        Me.CmdDotNetClear.TabIndex = 68
        Me.CmdDotNetClear.Text = "Clear"
        Me.CmdDotNetClear.UseVisualStyleBackColor = True
        '
        'CmdDotNet2
        '
        Me.CmdDotNet2.Location = New System.Drawing.Point(17, 334)
        Me.CmdDotNet2.Name = "CmdDotNet2"
        Me.CmdDotNet2.Size = New System.Drawing.Size(65, 24)
        Me.CmdDotNet2.TabIndex = 67
        Me.CmdDotNet2.Text = "Text 2 >>"
        Me.CmdDotNet2.UseVisualStyleBackColor = True
        '
        'CmdDotNet1
        '
        Me.CmdDotNet1.Location = New System.Drawing.Point(17, 308)
        Me.CmdDotNet1.Name = "CmdDotNet1"
        Me.CmdDotNet1.Size = New System.Drawing.Size(65, 24)
        Me.CmdDotNet1.TabIndex = 66
        Me.CmdDotNet1.Text = "Text 1 >>"
        Me.CmdDotNet1.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(318, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(306, 16)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "Note: Key length changes speed - output changes."
        '
        'lblDotNetCalcTime
        '
        Me.lblDotNetCalcTime.AutoSize = True
        Me.lblDotNetCalcTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDotNetCalcTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDotNetCalcTime.Location = New System.Drawing.Point(158, 42)
        Me.lblDotNetCalcTime.Name = "lblDotNetCalcTime"
        Me.lblDotNetCalcTime.Size = New System.Drawing.Size(83, 16)
        Me.lblDotNetCalcTime.TabIndex = 58
        Me.lblDotNetCalcTime.Text = "Milliseconds"
        '
        'cmdDecryptwPrivateKey
        '
        Me.cmdDecryptwPrivateKey.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdDecryptwPrivateKey.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDecryptwPrivateKey.ForeColor = System.Drawing.Color.Black
        Me.cmdDecryptwPrivateKey.Location = New System.Drawing.Point(525, 410)
        Me.cmdDecryptwPrivateKey.Name = "cmdDecryptwPrivateKey"
        Me.cmdDecryptwPrivateKey.Size = New System.Drawing.Size(101, 22)
        Me.cmdDecryptwPrivateKey.TabIndex = 38
        Me.cmdDecryptwPrivateKey.Text = "decrypt wPrivate"
        Me.ToolTip1.SetToolTip(Me.cmdDecryptwPrivateKey, "You can decrypt text encrypted by public key")
        Me.cmdDecryptwPrivateKey.UseVisualStyleBackColor = False
        '
        'cmdDecryptwPublicKey
        '
        Me.cmdDecryptwPublicKey.ForeColor = System.Drawing.Color.Red
        Me.cmdDecryptwPublicKey.Location = New System.Drawing.Point(418, 410)
        Me.cmdDecryptwPublicKey.Name = "cmdDecryptwPublicKey"
        Me.cmdDecryptwPublicKey.Size = New System.Drawing.Size(101, 22)
        Me.cmdDecryptwPublicKey.TabIndex = 37
        Me.cmdDecryptwPublicKey.Text = "decrypt wPublic"
        Me.ToolTip1.SetToolTip(Me.cmdDecryptwPublicKey, "This does not work with DOT NET")
        Me.cmdDecryptwPublicKey.UseVisualStyleBackColor = True
        '
        'cmdEncryptwPrivateKey
        '
        Me.cmdEncryptwPrivateKey.Location = New System.Drawing.Point(245, 410)
        Me.cmdEncryptwPrivateKey.Name = "cmdEncryptwPrivateKey"
        Me.cmdEncryptwPrivateKey.Size = New System.Drawing.Size(101, 22)
        Me.cmdEncryptwPrivateKey.TabIndex = 34
        Me.cmdEncryptwPrivateKey.Text = "Encrypt wPrivate"
        Me.cmdEncryptwPrivateKey.UseVisualStyleBackColor = True
        '
        'cmdEncryptwPublicKey
        '
        Me.cmdEncryptwPublicKey.Location = New System.Drawing.Point(138, 410)
        Me.cmdEncryptwPublicKey.Name = "cmdEncryptwPublicKey"
        Me.cmdEncryptwPublicKey.Size = New System.Drawing.Size(101, 22)
        Me.cmdEncryptwPublicKey.TabIndex = 33
        Me.cmdEncryptwPublicKey.Text = "Encrypt wPublic"
        Me.cmdEncryptwPublicKey.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(22, 425)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Cipher Text"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 287)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Plain Text"
        '
        'lblPrivKey
        '
        Me.lblPrivKey.AutoSize = True
        Me.lblPrivKey.Location = New System.Drawing.Point(22, 158)
        Me.lblPrivKey.Name = "lblPrivKey"
        Me.lblPrivKey.Size = New System.Drawing.Size(61, 13)
        Me.lblPrivKey.TabIndex = 30
        Me.lblPrivKey.Text = "Private Key"
        '
        'lblPublicKey
        '
        Me.lblPublicKey.AutoSize = True
        Me.lblPublicKey.Location = New System.Drawing.Point(22, 59)
        Me.lblPublicKey.Name = "lblPublicKey"
        Me.lblPublicKey.Size = New System.Drawing.Size(56, 13)
        Me.lblPublicKey.TabIndex = 29
        Me.lblPublicKey.Text = "Public key"
        '
        'txtRSACipherText
        '
        Me.txtRSACipherText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRSACipherText.Location = New System.Drawing.Point(6, 441)
        Me.txtRSACipherText.Multiline = True
        Me.txtRSACipherText.Name = "txtRSACipherText"
        Me.txtRSACipherText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRSACipherText.Size = New System.Drawing.Size(692, 221)
        Me.txtRSACipherText.TabIndex = 28
        '
        'txtRSAPlainText
        '
        Me.txtRSAPlainText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRSAPlainText.Location = New System.Drawing.Point(87, 303)
        Me.txtRSAPlainText.Multiline = True
        Me.txtRSAPlainText.Name = "txtRSAPlainText"
        Me.txtRSAPlainText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRSAPlainText.Size = New System.Drawing.Size(611, 101)
        Me.txtRSAPlainText.TabIndex = 27
        '
        'cmdGenRSAKeys
        '
        Me.cmdGenRSAKeys.Location = New System.Drawing.Point(161, 16)
        Me.cmdGenRSAKeys.Name = "cmdGenRSAKeys"
        Me.cmdGenRSAKeys.Size = New System.Drawing.Size(134, 23)
        Me.cmdGenRSAKeys.TabIndex = 26
        Me.cmdGenRSAKeys.Text = "Generate Keys"
        Me.cmdGenRSAKeys.UseVisualStyleBackColor = True
        '
        'txtRSAPrivateKey
        '
        Me.txtRSAPrivateKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRSAPrivateKey.Location = New System.Drawing.Point(18, 172)
        Me.txtRSAPrivateKey.Multiline = True
        Me.txtRSAPrivateKey.Name = "txtRSAPrivateKey"
        Me.txtRSAPrivateKey.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRSAPrivateKey.Size = New System.Drawing.Size(680, 110)
        Me.txtRSAPrivateKey.TabIndex = 25
        '
        'txtRSAPublicKey
        '
        Me.txtRSAPublicKey.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRSAPublicKey.Location = New System.Drawing.Point(18, 76)
        Me.txtRSAPublicKey.Multiline = True
        Me.txtRSAPublicKey.Name = "txtRSAPublicKey"
        Me.txtRSAPublicKey.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRSAPublicKey.Size = New System.Drawing.Size(680, 72)
        Me.txtRSAPublicKey.TabIndex = 24
        '
        'cmbRSAKeySize
        '
        Me.cmbRSAKeySize.FormattingEnabled = True
        Me.cmbRSAKeySize.Items.AddRange(New Object() {"512", "1024", "2048", "4096", "8192"})
        Me.cmbRSAKeySize.Location = New System.Drawing.Point(18, 18)
        Me.cmbRSAKeySize.Name = "cmbRSAKeySize"
        Me.cmbRSAKeySize.Size = New System.Drawing.Size(125, 21)
        Me.cmbRSAKeySize.TabIndex = 23
        Me.cmbRSAKeySize.Text = "2048"
        '
        'Full_RSA
        '
        Me.Full_RSA.Controls.Add(Me.CmdTextFullRSA3)
        Me.Full_RSA.Controls.Add(Me.CmdTextFullRSAClear)
        Me.Full_RSA.Controls.Add(Me.CmdTextFullRSA2)
        Me.Full_RSA.Controls.Add(Me.CmdTextFullRSA1)
        Me.Full_RSA.Controls.Add(Me.Label18)
        Me.Full_RSA.Controls.Add(Me.cmdClearFullRsaAll)
        Me.Full_RSA.Controls.Add(Me.Label11)
        Me.Full_RSA.Controls.Add(Me.cmbFullRsaTypeOutput)
        Me.Full_RSA.Controls.Add(Me.lblFullRsaCalcTime)
        Me.Full_RSA.Controls.Add(Me.cmdLoadExtPublicKey)
        Me.Full_RSA.Controls.Add(Me.cmdFullRsaDecryptwPrivate)
        Me.Full_RSA.Controls.Add(Me.cmdFullRsaDecryptwPublic)
        Me.Full_RSA.Controls.Add(Me.cmdLoadFullRSAKeys)
        Me.Full_RSA.Controls.Add(Me.cmdSaveFullRSAKeys)
        Me.Full_RSA.Controls.Add(Me.cmdFullRsaEncryptwPrivate)
        Me.Full_RSA.Controls.Add(Me.cmdFullRSAEncryptwPublic)
        Me.Full_RSA.Controls.Add(Me.lblFullRsaCipherText)
        Me.Full_RSA.Controls.Add(Me.lblFullRSAPlainText)
        Me.Full_RSA.Controls.Add(Me.lblFullRsaPrivate)
        Me.Full_RSA.Controls.Add(Me.lblFullRsaPublic)
        Me.Full_RSA.Controls.Add(Me.txtFullRSACipher)
        Me.Full_RSA.Controls.Add(Me.txtFullRSAPlainText)
        Me.Full_RSA.Controls.Add(Me.cmdFullRSAGenerate)
        Me.Full_RSA.Controls.Add(Me.txtFullRSAPrivate)
        Me.Full_RSA.Controls.Add(Me.txtFullRSAPublic)
        Me.Full_RSA.Controls.Add(Me.cmbFullRSAKeySize)
        Me.Full_RSA.Location = New System.Drawing.Point(4, 22)
        Me.Full_RSA.Name = "Full_RSA"
        Me.Full_RSA.Size = New System.Drawing.Size(704, 669)
        Me.Full_RSA.TabIndex = 5
        Me.Full_RSA.Text = "Full_RSA"
        Me.Full_RSA.UseVisualStyleBackColor = True
        '
        'CmdTextFullRSA3
        '
        Me.CmdTextFullRSA3.Location = New System.Drawing.Point(12, 353)
        Me.CmdTextFullRSA3.Name = "CmdTextFullRSA3"
        Me.CmdTextFullRSA3.Size = New System.Drawing.Size(65, 24)
        Me.CmdTextFullRSA3.TabIndex = 69
        Me.CmdTextFullRSA3.Text = "Text 3 >>"
        Me.CmdTextFullRSA3.UseVisualStyleBackColor = True
        '
        'CmdTextFullRSAClear
        '
        Me.CmdTextFullRSAClear.Location = New System.Drawing.Point(12, 380)
        Me.CmdTextFullRSAClear.Name = "CmdTextFullRSAClear"
        Me.CmdTextFullRSAClear.Size = New System.Drawing.Size(65, 24)
        Me.CmdTextFullRSAClear.TabIndex = 68
        Me.CmdTextFullRSAClear.Text = "Clear"
        Me.CmdTextFullRSAClear.UseVisualStyleBackColor = True
        '
        'CmdTextFullRSA2
        '
        Me.CmdTextFullRSA2.Location = New System.Drawing.Point(12, 327)
        Me.CmdTextFullRSA2.Name = "CmdTextFullRSA2"
        Me.CmdTextFullRSA2.Size = New System.Drawing.Size(65, 24)
        Me.CmdTextFullRSA2.TabIndex = 67
        Me.CmdTextFullRSA2.Text = "Text 2 >>"
        Me.CmdTextFullRSA2.UseVisualStyleBackColor = True
        '
        'CmdTextFullRSA1
        '
        Me.CmdTextFullRSA1.Location = New System.Drawing.Point(12, 301)
        Me.CmdTextFullRSA1.Name = "CmdTextFullRSA1"
        Me.CmdTextFullRSA1.Size = New System.Drawing.Size(65, 24)
        Me.CmdTextFullRSA1.TabIndex = 66
        Me.CmdTextFullRSA1.Text = "Text 1 >>"
        Me.CmdTextFullRSA1.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Purple
        Me.Label18.Location = New System.Drawing.Point(151, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(306, 16)
        Me.Label18.TabIndex = 62
        Me.Label18.Text = "Note: Key length changes speed - output changes."
        '
        'cmdClearFullRsaAll
        '
        Me.cmdClearFullRsaAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearFullRsaAll.ForeColor = System.Drawing.Color.Red
        Me.cmdClearFullRsaAll.Location = New System.Drawing.Point(463, 13)
        Me.cmdClearFullRsaAll.Name = "cmdClearFullRsaAll"
        Me.cmdClearFullRsaAll.Size = New System.Drawing.Size(101, 22)
        Me.cmdClearFullRsaAll.TabIndex = 60
        Me.cmdClearFullRsaAll.Text = "Clear All"
        Me.cmdClearFullRsaAll.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(307, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 13)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Set Ouput/Input Type"
        '
        'cmbFullRsaTypeOutput
        '
        Me.cmbFullRsaTypeOutput.FormattingEnabled = True
        Me.cmbFullRsaTypeOutput.Location = New System.Drawing.Point(310, 26)
        Me.cmbFullRsaTypeOutput.Name = "cmbFullRsaTypeOutput"
        Me.cmbFullRsaTypeOutput.Size = New System.Drawing.Size(139, 21)
        Me.cmbFullRsaTypeOutput.TabIndex = 58
        Me.cmbFullRsaTypeOutput.Text = "Raw Encrypted Text"
        '
        'lblFullRsaCalcTime
        '
        Me.lblFullRsaCalcTime.AutoSize = True
        Me.lblFullRsaCalcTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFullRsaCalcTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFullRsaCalcTime.Location = New System.Drawing.Point(152, 37)
        Me.lblFullRsaCalcTime.Name = "lblFullRsaCalcTime"
        Me.lblFullRsaCalcTime.Size = New System.Drawing.Size(83, 16)
        Me.lblFullRsaCalcTime.TabIndex = 57
        Me.lblFullRsaCalcTime.Text = "Milliseconds"
        '
        'cmdLoadExtPublicKey
        '
        Me.cmdLoadExtPublicKey.Location = New System.Drawing.Point(463, 41)
        Me.cmdLoadExtPublicKey.Name = "cmdLoadExtPublicKey"
        Me.cmdLoadExtPublicKey.Size = New System.Drawing.Size(101, 22)
        Me.cmdLoadExtPublicKey.TabIndex = 56
        Me.cmdLoadExtPublicKey.Text = "Load a Public Key"
        Me.ToolTip1.SetToolTip(Me.cmdLoadExtPublicKey, "Load External Public Key")
        Me.cmdLoadExtPublicKey.UseVisualStyleBackColor = True
        '
        'cmdFullRsaDecryptwPrivate
        '
        Me.cmdFullRsaDecryptwPrivate.Location = New System.Drawing.Point(519, 405)
        Me.cmdFullRsaDecryptwPrivate.Name = "cmdFullRsaDecryptwPrivate"
        Me.cmdFullRsaDecryptwPrivate.Size = New System.Drawing.Size(101, 22)
        Me.cmdFullRsaDecryptwPrivate.TabIndex = 55
        Me.cmdFullRsaDecryptwPrivate.Text = "decrypt wPrivate"
        Me.cmdFullRsaDecryptwPrivate.UseVisualStyleBackColor = True
        '
        'cmdFullRsaDecryptwPublic
        '
        Me.cmdFullRsaDecryptwPublic.Location = New System.Drawing.Point(412, 405)
        Me.cmdFullRsaDecryptwPublic.Name = "cmdFullRsaDecryptwPublic"
        Me.cmdFullRsaDecryptwPublic.Size = New System.Drawing.Size(101, 22)
        Me.cmdFullRsaDecryptwPublic.TabIndex = 54
        Me.cmdFullRsaDecryptwPublic.Text = "decrypt wPublic"
        Me.cmdFullRsaDecryptwPublic.UseVisualStyleBackColor = True
        '
        'cmdLoadFullRSAKeys
        '
        Me.cmdLoadFullRSAKeys.Location = New System.Drawing.Point(570, 13)
        Me.cmdLoadFullRSAKeys.Name = "cmdLoadFullRSAKeys"
        Me.cmdLoadFullRSAKeys.Size = New System.Drawing.Size(101, 22)
        Me.cmdLoadFullRSAKeys.TabIndex = 53
        Me.cmdLoadFullRSAKeys.Text = "Load Keys"
        Me.cmdLoadFullRSAKeys.UseVisualStyleBackColor = True
        '
        'cmdSaveFullRSAKeys
        '
        Me.cmdSaveFullRSAKeys.Location = New System.Drawing.Point(570, 41)
        Me.cmdSaveFullRSAKeys.Name = "cmdSaveFullRSAKeys"
        Me.cmdSaveFullRSAKeys.Size = New System.Drawing.Size(101, 22)
        Me.cmdSaveFullRSAKeys.TabIndex = 52
        Me.cmdSaveFullRSAKeys.Text = "Save Keys"
        Me.cmdSaveFullRSAKeys.UseVisualStyleBackColor = True
        '
        'cmdFullRsaEncryptwPrivate
        '
        Me.cmdFullRsaEncryptwPrivate.Location = New System.Drawing.Point(239, 405)
        Me.cmdFullRsaEncryptwPrivate.Name = "cmdFullRsaEncryptwPrivate"
        Me.cmdFullRsaEncryptwPrivate.Size = New System.Drawing.Size(101, 22)
        Me.cmdFullRsaEncryptwPrivate.TabIndex = 51
        Me.cmdFullRsaEncryptwPrivate.Text = "Encrypt wPrivate"
        Me.cmdFullRsaEncryptwPrivate.UseVisualStyleBackColor = True
        '
        'cmdFullRSAEncryptwPublic
        '
        Me.cmdFullRSAEncryptwPublic.Location = New System.Drawing.Point(132, 405)
        Me.cmdFullRSAEncryptwPublic.Name = "cmdFullRSAEncryptwPublic"
        Me.cmdFullRSAEncryptwPublic.Size = New System.Drawing.Size(101, 22)
        Me.cmdFullRSAEncryptwPublic.TabIndex = 50
        Me.cmdFullRSAEncryptwPublic.Text = "Encrypt wPublic"
        Me.cmdFullRSAEncryptwPublic.UseVisualStyleBackColor = True
        '
        'lblFullRsaCipherText
        '
        Me.lblFullRsaCipherText.AutoSize = True
        Me.lblFullRsaCipherText.Location = New System.Drawing.Point(16, 420)
        Me.lblFullRsaCipherText.Name = "lblFullRsaCipherText"
        Me.lblFullRsaCipherText.Size = New System.Drawing.Size(61, 13)
        Me.lblFullRsaCipherText.TabIndex = 49
        Me.lblFullRsaCipherText.Text = "Cipher Text"
        '
        'lblFullRSAPlainText
        '
        Me.lblFullRSAPlainText.AutoSize = True
        Me.lblFullRSAPlainText.Location = New System.Drawing.Point(16, 282)
        Me.lblFullRSAPlainText.Name = "lblFullRSAPlainText"
        Me.lblFullRSAPlainText.Size = New System.Drawing.Size(54, 13)
        Me.lblFullRSAPlainText.TabIndex = 48
        Me.lblFullRSAPlainText.Text = "Plain Text"
        '
        'lblFullRsaPrivate
        '
        Me.lblFullRsaPrivate.AutoSize = True
        Me.lblFullRsaPrivate.Location = New System.Drawing.Point(16, 153)
        Me.lblFullRsaPrivate.Name = "lblFullRsaPrivate"
        Me.lblFullRsaPrivate.Size = New System.Drawing.Size(61, 13)
        Me.lblFullRsaPrivate.TabIndex = 47
        Me.lblFullRsaPrivate.Text = "Private Key"
        '
        'lblFullRsaPublic
        '
        Me.lblFullRsaPublic.AutoSize = True
        Me.lblFullRsaPublic.Location = New System.Drawing.Point(16, 54)
        Me.lblFullRsaPublic.Name = "lblFullRsaPublic"
        Me.lblFullRsaPublic.Size = New System.Drawing.Size(56, 13)
        Me.lblFullRsaPublic.TabIndex = 46
        Me.lblFullRsaPublic.Text = "Public key"
        '
        'txtFullRSACipher
        '
        Me.txtFullRSACipher.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFullRSACipher.Location = New System.Drawing.Point(12, 436)
        Me.txtFullRSACipher.Multiline = True
        Me.txtFullRSACipher.Name = "txtFullRSACipher"
        Me.txtFullRSACipher.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFullRSACipher.Size = New System.Drawing.Size(680, 226)
        Me.txtFullRSACipher.TabIndex = 45
        '
        'txtFullRSAPlainText
        '
        Me.txtFullRSAPlainText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFullRSAPlainText.Location = New System.Drawing.Point(83, 298)
        Me.txtFullRSAPlainText.Multiline = True
        Me.txtFullRSAPlainText.Name = "txtFullRSAPlainText"
        Me.txtFullRSAPlainText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFullRSAPlainText.Size = New System.Drawing.Size(609, 101)
        Me.txtFullRSAPlainText.TabIndex = 44
        '
        'cmdFullRSAGenerate
        '
        Me.cmdFullRSAGenerate.Location = New System.Drawing.Point(155, 11)
        Me.cmdFullRSAGenerate.Name = "cmdFullRSAGenerate"
        Me.cmdFullRSAGenerate.Size = New System.Drawing.Size(134, 23)
        Me.cmdFullRSAGenerate.TabIndex = 43
        Me.cmdFullRSAGenerate.Text = "Generate Keys"
        Me.cmdFullRSAGenerate.UseVisualStyleBackColor = True
        '
        'txtFullRSAPrivate
        '
        Me.txtFullRSAPrivate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFullRSAPrivate.Location = New System.Drawing.Point(12, 167)
        Me.txtFullRSAPrivate.Multiline = True
        Me.txtFullRSAPrivate.Name = "txtFullRSAPrivate"
        Me.txtFullRSAPrivate.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFullRSAPrivate.Size = New System.Drawing.Size(680, 110)
        Me.txtFullRSAPrivate.TabIndex = 42
        '
        'txtFullRSAPublic
        '
        Me.txtFullRSAPublic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFullRSAPublic.Location = New System.Drawing.Point(12, 71)
        Me.txtFullRSAPublic.Multiline = True
        Me.txtFullRSAPublic.Name = "txtFullRSAPublic"
        Me.txtFullRSAPublic.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFullRSAPublic.Size = New System.Drawing.Size(680, 72)
        Me.txtFullRSAPublic.TabIndex = 41
        '
        'cmbFullRSAKeySize
        '
        Me.cmbFullRSAKeySize.FormattingEnabled = True
        Me.cmbFullRSAKeySize.Items.AddRange(New Object() {"512", "1024", "2048", "4096", "8192"})
        Me.cmbFullRSAKeySize.Location = New System.Drawing.Point(12, 13)
        Me.cmbFullRSAKeySize.Name = "cmbFullRSAKeySize"
        Me.cmbFullRSAKeySize.Size = New System.Drawing.Size(125, 21)
        Me.cmbFullRSAKeySize.TabIndex = 40
        Me.cmbFullRSAKeySize.Text = "2048"
        '
        'PGP
        '
        Me.PGP.Controls.Add(Me.Label25)
        Me.PGP.Controls.Add(Me.Label24)
        Me.PGP.Controls.Add(Me.CmbPGPBits)
        Me.PGP.Controls.Add(Me.ChkEncryptRSA)
        Me.PGP.Controls.Add(Me.Label23)
        Me.PGP.Controls.Add(Me.Label22)
        Me.PGP.Controls.Add(Me.txtPublicRSA)
        Me.PGP.Controls.Add(Me.txtPGPPassword)
        Me.PGP.Controls.Add(Me.LBLPGP_RSA)
        Me.PGP.Controls.Add(Me.txtencryptedRSAPEM)
        Me.PGP.Controls.Add(Me.cmdGenRSACert)
        Me.PGP.Location = New System.Drawing.Point(4, 22)
        Me.PGP.Name = "PGP"
        Me.PGP.Size = New System.Drawing.Size(704, 669)
        Me.PGP.TabIndex = 2
        Me.PGP.Text = "PGP"
        Me.PGP.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(286, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 13)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Bits"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(27, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 13)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Password"
        '
        'CmbPGPBits
        '
        Me.CmbPGPBits.FormattingEnabled = True
        Me.CmbPGPBits.Items.AddRange(New Object() {"128", "512", "1024", "2048", "4096", "8192"})
        Me.CmbPGPBits.Location = New System.Drawing.Point(289, 21)
        Me.CmbPGPBits.Name = "CmbPGPBits"
        Me.CmbPGPBits.Size = New System.Drawing.Size(122, 21)
        Me.CmbPGPBits.TabIndex = 8
        Me.CmbPGPBits.Text = "1024"
        '
        'ChkEncryptRSA
        '
        Me.ChkEncryptRSA.AutoSize = True
        Me.ChkEncryptRSA.Location = New System.Drawing.Point(30, 47)
        Me.ChkEncryptRSA.Name = "ChkEncryptRSA"
        Me.ChkEncryptRSA.Size = New System.Drawing.Size(119, 17)
        Me.ChkEncryptRSA.TabIndex = 7
        Me.ChkEncryptRSA.Text = "Encrypt Private Key"
        Me.ChkEncryptRSA.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 367)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Public"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 122)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Private"
        '
        'txtPublicRSA
        '
        Me.txtPublicRSA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPublicRSA.Location = New System.Drawing.Point(8, 393)
        Me.txtPublicRSA.Multiline = True
        Me.txtPublicRSA.Name = "txtPublicRSA"
        Me.txtPublicRSA.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPublicRSA.Size = New System.Drawing.Size(690, 269)
        Me.txtPublicRSA.TabIndex = 4
        '
        'txtPGPPassword
        '
        Me.txtPGPPassword.Location = New System.Drawing.Point(30, 21)
        Me.txtPGPPassword.Name = "txtPGPPassword"
        Me.txtPGPPassword.Size = New System.Drawing.Size(233, 20)
        Me.txtPGPPassword.TabIndex = 3
        Me.txtPGPPassword.Text = "test"
        '
        'LBLPGP_RSA
        '
        Me.LBLPGP_RSA.AutoSize = True
        Me.LBLPGP_RSA.Location = New System.Drawing.Point(5, 96)
        Me.LBLPGP_RSA.Name = "LBLPGP_RSA"
        Me.LBLPGP_RSA.Size = New System.Drawing.Size(73, 13)
        Me.LBLPGP_RSA.TabIndex = 2
        Me.LBLPGP_RSA.Text = "Output Notes:"
        '
        'txtencryptedRSAPEM
        '
        Me.txtencryptedRSAPEM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtencryptedRSAPEM.Location = New System.Drawing.Point(8, 142)
        Me.txtencryptedRSAPEM.Multiline = True
        Me.txtencryptedRSAPEM.Name = "txtencryptedRSAPEM"
        Me.txtencryptedRSAPEM.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtencryptedRSAPEM.Size = New System.Drawing.Size(690, 208)
        Me.txtencryptedRSAPEM.TabIndex = 1
        '
        'cmdGenRSACert
        '
        Me.cmdGenRSACert.Location = New System.Drawing.Point(205, 59)
        Me.cmdGenRSACert.Name = "cmdGenRSACert"
        Me.cmdGenRSACert.Size = New System.Drawing.Size(206, 34)
        Me.cmdGenRSACert.TabIndex = 0
        Me.cmdGenRSACert.Text = "Generate RSA Certificate"
        Me.cmdGenRSACert.UseVisualStyleBackColor = True
        '
        'Encoding
        '
        Me.Encoding.Controls.Add(Me.CmdEncode3)
        Me.Encoding.Controls.Add(Me.CmdEncodeClear)
        Me.Encoding.Controls.Add(Me.CmdEncode2)
        Me.Encoding.Controls.Add(Me.CmdEncode1)
        Me.Encoding.Controls.Add(Me.txtEncodedText)
        Me.Encoding.Controls.Add(Me.Label7)
        Me.Encoding.Controls.Add(Me.cmbEncodeType)
        Me.Encoding.Controls.Add(Me.txtEncodePlainText)
        Me.Encoding.Controls.Add(Me.cmdDecode)
        Me.Encoding.Controls.Add(Me.cmdEncode)
        Me.Encoding.Location = New System.Drawing.Point(4, 22)
        Me.Encoding.Name = "Encoding"
        Me.Encoding.Size = New System.Drawing.Size(704, 669)
        Me.Encoding.TabIndex = 3
        Me.Encoding.Text = "Encoding"
        Me.Encoding.UseVisualStyleBackColor = True
        '
        'CmdEncode3
        '
        Me.CmdEncode3.Location = New System.Drawing.Point(8, 81)
        Me.CmdEncode3.Name = "CmdEncode3"
        Me.CmdEncode3.Size = New System.Drawing.Size(65, 24)
        Me.CmdEncode3.TabIndex = 69
        Me.CmdEncode3.Text = "Text 3 >>"
        Me.CmdEncode3.UseVisualStyleBackColor = True
        '
        'CmdEncodeClear
        '
        Me.CmdEncodeClear.Location = New System.Drawing.Point(8, 108)
        Me.CmdEncodeClear.Name = "CmdEncodeClear"
        Me.CmdEncodeClear.Size = New System.Drawing.Size(65, 24)
        Me.CmdEncodeClear.TabIndex = 68
        Me.CmdEncodeClear.Text = "Clear"
        Me.CmdEncodeClear.UseVisualStyleBackColor = True
        '
        'CmdEncode2
        '
        Me.CmdEncode2.Location = New System.Drawing.Point(8, 55)
        Me.CmdEncode2.Name = "CmdEncode2"
        Me.CmdEncode2.Size = New System.Drawing.Size(65, 24)
        Me.CmdEncode2.TabIndex = 67
        Me.CmdEncode2.Text = "Text 2 >>"
        Me.CmdEncode2.UseVisualStyleBackColor = True
        '
        'CmdEncode1
        '
        Me.CmdEncode1.Location = New System.Drawing.Point(8, 29)
        Me.CmdEncode1.Name = "CmdEncode1"
        Me.CmdEncode1.Size = New System.Drawing.Size(65, 24)
        Me.CmdEncode1.TabIndex = 66
        Me.CmdEncode1.Text = "Text 1 >>"
        Me.CmdEncode1.UseVisualStyleBackColor = True
        '
        'txtEncodedText
        '
        Me.txtEncodedText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEncodedText.Location = New System.Drawing.Point(8, 307)
        Me.txtEncodedText.Multiline = True
        Me.txtEncodedText.Name = "txtEncodedText"
        Me.txtEncodedText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtEncodedText.Size = New System.Drawing.Size(690, 355)
        Me.txtEncodedText.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Plain Text"
        '
        'cmbEncodeType
        '
        Me.cmbEncodeType.FormattingEnabled = True
        Me.cmbEncodeType.Location = New System.Drawing.Point(294, 257)
        Me.cmbEncodeType.Name = "cmbEncodeType"
        Me.cmbEncodeType.Size = New System.Drawing.Size(116, 21)
        Me.cmbEncodeType.TabIndex = 24
        '
        'txtEncodePlainText
        '
        Me.txtEncodePlainText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEncodePlainText.Location = New System.Drawing.Point(79, 29)
        Me.txtEncodePlainText.Multiline = True
        Me.txtEncodePlainText.Name = "txtEncodePlainText"
        Me.txtEncodePlainText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtEncodePlainText.Size = New System.Drawing.Size(622, 218)
        Me.txtEncodePlainText.TabIndex = 23
        '
        'cmdDecode
        '
        Me.cmdDecode.BackColor = System.Drawing.Color.Olive
        Me.cmdDecode.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.cmdDecode.FlatAppearance.BorderSize = 2
        Me.cmdDecode.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdDecode.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Magenta
        Me.cmdDecode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDecode.ForeColor = System.Drawing.Color.Yellow
        Me.cmdDecode.Location = New System.Drawing.Point(458, 253)
        Me.cmdDecode.Name = "cmdDecode"
        Me.cmdDecode.Size = New System.Drawing.Size(125, 30)
        Me.cmdDecode.TabIndex = 22
        Me.cmdDecode.Text = "DeCode"
        Me.cmdDecode.UseVisualStyleBackColor = False
        '
        'cmdEncode
        '
        Me.cmdEncode.BackColor = System.Drawing.Color.Olive
        Me.cmdEncode.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdEncode.FlatAppearance.BorderSize = 2
        Me.cmdEncode.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.cmdEncode.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdEncode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEncode.ForeColor = System.Drawing.Color.Yellow
        Me.cmdEncode.Location = New System.Drawing.Point(93, 253)
        Me.cmdEncode.Name = "cmdEncode"
        Me.cmdEncode.Size = New System.Drawing.Size(157, 30)
        Me.cmdEncode.TabIndex = 21
        Me.cmdEncode.Text = "Encode Plain Text"
        Me.cmdEncode.UseVisualStyleBackColor = False
        '
        'anXoR
        '
        Me.anXoR.Controls.Add(Me.CmdClearXORCacl)
        Me.anXoR.Controls.Add(Me.Label26)
        Me.anXoR.Controls.Add(Me.lblPhaseBits)
        Me.anXoR.Controls.Add(Me.lblXoRdBits)
        Me.anXoR.Controls.Add(Me.txtXorDBits)
        Me.anXoR.Controls.Add(Me.txtPhraseBits)
        Me.anXoR.Controls.Add(Me.lblPlainTextBits)
        Me.anXoR.Controls.Add(Me.txtPlainTexttoBits)
        Me.anXoR.Controls.Add(Me.cmdXoRReverseScramble)
        Me.anXoR.Controls.Add(Me.cmdXoRScramble)
        Me.anXoR.Controls.Add(Me.lblXoRdScambledText)
        Me.anXoR.Controls.Add(Me.txtXoRScrambledText)
        Me.anXoR.Controls.Add(Me.Label21)
        Me.anXoR.Controls.Add(Me.txtXoRPlainText)
        Me.anXoR.Controls.Add(Me.Label8)
        Me.anXoR.Controls.Add(Me.txtXoRPassPhrase)
        Me.anXoR.Location = New System.Drawing.Point(4, 22)
        Me.anXoR.Name = "anXoR"
        Me.anXoR.Size = New System.Drawing.Size(704, 669)
        Me.anXoR.TabIndex = 4
        Me.anXoR.Text = "XoR"
        Me.anXoR.UseVisualStyleBackColor = True
        '
        'CmdClearXORCacl
        '
        Me.CmdClearXORCacl.Location = New System.Drawing.Point(397, 133)
        Me.CmdClearXORCacl.Name = "CmdClearXORCacl"
        Me.CmdClearXORCacl.Size = New System.Drawing.Size(91, 24)
        Me.CmdClearXORCacl.TabIndex = 19
        Me.CmdClearXORCacl.Text = "Clear"
        Me.CmdClearXORCacl.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(181, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 13)
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "Not Complete"
        '
        'lblPhaseBits
        '
        Me.lblPhaseBits.AutoSize = True
        Me.lblPhaseBits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPhaseBits.Location = New System.Drawing.Point(7, 92)
        Me.lblPhaseBits.Name = "lblPhaseBits"
        Me.lblPhaseBits.Size = New System.Drawing.Size(71, 13)
        Me.lblPhaseBits.TabIndex = 17
        Me.lblPhaseBits.Text = "Phrase in Bits"
        '
        'lblXoRdBits
        '
        Me.lblXoRdBits.AutoSize = True
        Me.lblXoRdBits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblXoRdBits.Location = New System.Drawing.Point(4, 257)
        Me.lblXoRdBits.Name = "lblXoRdBits"
        Me.lblXoRdBits.Size = New System.Drawing.Size(59, 13)
        Me.lblXoRdBits.TabIndex = 16
        Me.lblXoRdBits.Text = "XoR'd  Bits"
        '
        'txtXorDBits
        '
        Me.txtXorDBits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtXorDBits.Location = New System.Drawing.Point(4, 273)
        Me.txtXorDBits.Multiline = True
        Me.txtXorDBits.Name = "txtXorDBits"
        Me.txtXorDBits.ReadOnly = True
        Me.txtXorDBits.Size = New System.Drawing.Size(695, 91)
        Me.txtXorDBits.TabIndex = 15
        '
        'txtPhraseBits
        '
        Me.txtPhraseBits.Location = New System.Drawing.Point(4, 108)
        Me.txtPhraseBits.MaxLength = 100
        Me.txtPhraseBits.Name = "txtPhraseBits"
        Me.txtPhraseBits.Size = New System.Drawing.Size(674, 20)
        Me.txtPhraseBits.TabIndex = 14
        '
        'lblPlainTextBits
        '
        Me.lblPlainTextBits.AutoSize = True
        Me.lblPlainTextBits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPlainTextBits.Location = New System.Drawing.Point(3, 141)
        Me.lblPlainTextBits.Name = "lblPlainTextBits"
        Me.lblPlainTextBits.Size = New System.Drawing.Size(74, 13)
        Me.lblPlainTextBits.TabIndex = 13
        Me.lblPlainTextBits.Text = "Plain Text Bits"
        '
        'txtPlainTexttoBits
        '
        Me.txtPlainTexttoBits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPlainTexttoBits.Location = New System.Drawing.Point(3, 157)
        Me.txtPlainTexttoBits.Multiline = True
        Me.txtPlainTexttoBits.Name = "txtPlainTexttoBits"
        Me.txtPlainTexttoBits.ReadOnly = True
        Me.txtPlainTexttoBits.Size = New System.Drawing.Size(695, 91)
        Me.txtPlainTexttoBits.TabIndex = 12
        '
        'cmdXoRReverseScramble
        '
        Me.cmdXoRReverseScramble.Location = New System.Drawing.Point(423, 8)
        Me.cmdXoRReverseScramble.Name = "cmdXoRReverseScramble"
        Me.cmdXoRReverseScramble.Size = New System.Drawing.Size(129, 30)
        Me.cmdXoRReverseScramble.TabIndex = 7
        Me.cmdXoRReverseScramble.Text = "Reverse Scramble"
        Me.cmdXoRReverseScramble.UseVisualStyleBackColor = True
        '
        'cmdXoRScramble
        '
        Me.cmdXoRScramble.Location = New System.Drawing.Point(270, 8)
        Me.cmdXoRScramble.Name = "cmdXoRScramble"
        Me.cmdXoRScramble.Size = New System.Drawing.Size(129, 30)
        Me.cmdXoRScramble.TabIndex = 6
        Me.cmdXoRScramble.Text = "Scramble"
        Me.cmdXoRScramble.UseVisualStyleBackColor = True
        '
        'lblXoRdScambledText
        '
        Me.lblXoRdScambledText.AutoSize = True
        Me.lblXoRdScambledText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblXoRdScambledText.Location = New System.Drawing.Point(4, 386)
        Me.lblXoRdScambledText.Name = "lblXoRdScambledText"
        Me.lblXoRdScambledText.Size = New System.Drawing.Size(81, 13)
        Me.lblXoRdScambledText.TabIndex = 5
        Me.lblXoRdScambledText.Text = "Scrambled Text"
        '
        'txtXoRScrambledText
        '
        Me.txtXoRScrambledText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtXoRScrambledText.Location = New System.Drawing.Point(6, 402)
        Me.txtXoRScrambledText.Multiline = True
        Me.txtXoRScrambledText.Name = "txtXoRScrambledText"
        Me.txtXoRScrambledText.ReadOnly = True
        Me.txtXoRScrambledText.Size = New System.Drawing.Size(695, 252)
        Me.txtXoRScrambledText.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(7, 44)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Text to Scramble"
        '
        'txtXoRPlainText
        '
        Me.txtXoRPlainText.Location = New System.Drawing.Point(9, 60)
        Me.txtXoRPlainText.MaxLength = 100
        Me.txtXoRPlainText.Name = "txtXoRPlainText"
        Me.txtXoRPlainText.Size = New System.Drawing.Size(674, 20)
        Me.txtXoRPlainText.TabIndex = 2
        Me.txtXoRPlainText.Text = "text to scramble"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(12, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Pass Phrase"
        '
        'txtXoRPassPhrase
        '
        Me.txtXoRPassPhrase.Location = New System.Drawing.Point(89, 8)
        Me.txtXoRPassPhrase.MaxLength = 25
        Me.txtXoRPassPhrase.Name = "txtXoRPassPhrase"
        Me.txtXoRPassPhrase.Size = New System.Drawing.Size(175, 20)
        Me.txtXoRPassPhrase.TabIndex = 0
        Me.txtXoRPassPhrase.Text = "test"
        '
        'dh
        '
        Me.dh.Controls.Add(Me.Label20)
        Me.dh.Controls.Add(Me.Label19)
        Me.dh.Controls.Add(Me.txtDHOutPut)
        Me.dh.Controls.Add(Me.cmdDHCalc)
        Me.dh.Controls.Add(Me.cmbDHIndex)
        Me.dh.Location = New System.Drawing.Point(4, 22)
        Me.dh.Name = "dh"
        Me.dh.Size = New System.Drawing.Size(704, 669)
        Me.dh.TabIndex = 6
        Me.dh.Text = "DH"
        Me.dh.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(125, 32)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(491, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "See RFC2409 Oakley Goups for description of Prime Numbers by Index (Using ChilKat " &
    "Implementation)."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(126, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(480, 13)
        Me.Label19.TabIndex = 3
        Me.Label19.Text = "Index to a pre-calcuated Prime Number (increasing the prime number size increases " &
    "the key outputs)."
        '
        'txtDHOutPut
        '
        Me.txtDHOutPut.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDHOutPut.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDHOutPut.Location = New System.Drawing.Point(3, 100)
        Me.txtDHOutPut.Multiline = True
        Me.txtDHOutPut.Name = "txtDHOutPut"
        Me.txtDHOutPut.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDHOutPut.Size = New System.Drawing.Size(695, 554)
        Me.txtDHOutPut.TabIndex = 2
        '
        'cmdDHCalc
        '
        Me.cmdDHCalc.Location = New System.Drawing.Point(287, 65)
        Me.cmdDHCalc.Name = "cmdDHCalc"
        Me.cmdDHCalc.Size = New System.Drawing.Size(97, 29)
        Me.cmdDHCalc.TabIndex = 1
        Me.cmdDHCalc.Text = "Calc DH"
        Me.cmdDHCalc.UseVisualStyleBackColor = True
        '
        'cmbDHIndex
        '
        Me.cmbDHIndex.FormattingEnabled = True
        Me.cmbDHIndex.Location = New System.Drawing.Point(23, 15)
        Me.cmbDHIndex.Name = "cmbDHIndex"
        Me.cmbDHIndex.Size = New System.Drawing.Size(86, 21)
        Me.cmbDHIndex.TabIndex = 0
        '
        'tabCRLList
        '
        Me.tabCRLList.Controls.Add(Me.CmdThreadedGetCRLs)
        Me.tabCRLList.Controls.Add(Me.CmdCancelCertGet)
        Me.tabCRLList.Controls.Add(Me.lblCertProcess)
        Me.tabCRLList.Controls.Add(Me.cmdGetCRLs)
        Me.tabCRLList.Controls.Add(Me.txtPath2check)
        Me.tabCRLList.Controls.Add(Me.txtCRLPaths)
        Me.tabCRLList.Location = New System.Drawing.Point(4, 22)
        Me.tabCRLList.Name = "tabCRLList"
        Me.tabCRLList.Size = New System.Drawing.Size(704, 669)
        Me.tabCRLList.TabIndex = 7
        Me.tabCRLList.Text = "CRL Lists"
        Me.tabCRLList.UseVisualStyleBackColor = True
        '
        'CmdThreadedGetCRLs
        '
        Me.CmdThreadedGetCRLs.Location = New System.Drawing.Point(546, 33)
        Me.CmdThreadedGetCRLs.Name = "CmdThreadedGetCRLs"
        Me.CmdThreadedGetCRLs.Size = New System.Drawing.Size(131, 21)
        Me.CmdThreadedGetCRLs.TabIndex = 5
        Me.CmdThreadedGetCRLs.Text = "(Threaded) Get CRLs"
        Me.CmdThreadedGetCRLs.UseVisualStyleBackColor = True
        Me.CmdThreadedGetCRLs.Visible = False
        '
        'CmdCancelCertGet
        '
        Me.CmdCancelCertGet.Location = New System.Drawing.Point(451, 36)
        Me.CmdCancelCertGet.Name = "CmdCancelCertGet"
        Me.CmdCancelCertGet.Size = New System.Drawing.Size(77, 21)
        Me.CmdCancelCertGet.TabIndex = 4
        Me.CmdCancelCertGet.Text = "Cancel"
        Me.CmdCancelCertGet.UseVisualStyleBackColor = True
        Me.CmdCancelCertGet.Visible = False
        '
        'lblCertProcess
        '
        Me.lblCertProcess.AutoSize = True
        Me.lblCertProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCertProcess.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCertProcess.Location = New System.Drawing.Point(217, 11)
        Me.lblCertProcess.Name = "lblCertProcess"
        Me.lblCertProcess.Size = New System.Drawing.Size(252, 16)
        Me.lblCertProcess.TabIndex = 3
        Me.lblCertProcess.Text = "CRL's Not Working - Under Development"
        '
        'cmdGetCRLs
        '
        Me.cmdGetCRLs.Location = New System.Drawing.Point(546, 6)
        Me.cmdGetCRLs.Name = "cmdGetCRLs"
        Me.cmdGetCRLs.Size = New System.Drawing.Size(131, 21)
        Me.cmdGetCRLs.TabIndex = 2
        Me.cmdGetCRLs.Text = "(Non-thread) Get CRLs"
        Me.cmdGetCRLs.UseVisualStyleBackColor = True
        Me.cmdGetCRLs.Visible = False
        '
        'txtPath2check
        '
        Me.txtPath2check.Location = New System.Drawing.Point(17, 37)
        Me.txtPath2check.Name = "txtPath2check"
        Me.txtPath2check.Size = New System.Drawing.Size(339, 20)
        Me.txtPath2check.TabIndex = 1
        Me.txtPath2check.Text = "c:\Windows\System32"
        '
        'txtCRLPaths
        '
        Me.txtCRLPaths.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCRLPaths.Location = New System.Drawing.Point(3, 63)
        Me.txtCRLPaths.Multiline = True
        Me.txtCRLPaths.Name = "txtCRLPaths"
        Me.txtCRLPaths.Size = New System.Drawing.Size(695, 591)
        Me.txtCRLPaths.TabIndex = 0
        '
        'TabPasswords
        '
        Me.TabPasswords.Controls.Add(Me.Label29)
        Me.TabPasswords.Controls.Add(Me.TxtBasicSha2)
        Me.TabPasswords.Controls.Add(Me.CmdNewSalt)
        Me.TabPasswords.Controls.Add(Me.Label41)
        Me.TabPasswords.Controls.Add(Me.Label40)
        Me.TabPasswords.Controls.Add(Me.CmdRunPassword)
        Me.TabPasswords.Controls.Add(Me.LBLPasswordsPBKDF)
        Me.TabPasswords.Controls.Add(Me.Label38)
        Me.TabPasswords.Controls.Add(Me.NumUpDwnPBKDF)
        Me.TabPasswords.Controls.Add(Me.Label35)
        Me.TabPasswords.Controls.Add(Me.TxtPBKDFSalt)
        Me.TabPasswords.Controls.Add(Me.Label37)
        Me.TabPasswords.Controls.Add(Me.TxtPBKDFSaltSha1)
        Me.TabPasswords.Controls.Add(Me.Label34)
        Me.TabPasswords.Controls.Add(Me.Label33)
        Me.TabPasswords.Controls.Add(Me.TxtSALTBasic)
        Me.TabPasswords.Controls.Add(Me.Label32)
        Me.TabPasswords.Controls.Add(Me.TxtBasicSaltSha1)
        Me.TabPasswords.Controls.Add(Me.Label30)
        Me.TabPasswords.Controls.Add(Me.Label28)
        Me.TabPasswords.Controls.Add(Me.TxtBasicSha1)
        Me.TabPasswords.Controls.Add(Me.LblPasswords)
        Me.TabPasswords.Controls.Add(Me.CmdRandomPwd)
        Me.TabPasswords.Controls.Add(Me.Label27)
        Me.TabPasswords.Controls.Add(Me.TxtPasswords)
        Me.TabPasswords.Location = New System.Drawing.Point(4, 22)
        Me.TabPasswords.Name = "TabPasswords"
        Me.TabPasswords.Size = New System.Drawing.Size(704, 669)
        Me.TabPasswords.TabIndex = 8
        Me.TabPasswords.Text = "Passwords"
        Me.TabPasswords.UseVisualStyleBackColor = True
        '
        'CmdNewSalt
        '
        Me.CmdNewSalt.Location = New System.Drawing.Point(258, 84)
        Me.CmdNewSalt.Name = "CmdNewSalt"
        Me.CmdNewSalt.Size = New System.Drawing.Size(86, 28)
        Me.CmdNewSalt.TabIndex = 90
        Me.CmdNewSalt.Text = "New SALT"
        Me.CmdNewSalt.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(434, 385)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(111, 13)
        Me.Label41.TabIndex = 89
        Me.Label41.Text = "Same SALT as above"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(434, 226)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(147, 13)
        Me.Label40.TabIndex = 88
        Me.Label40.Text = "SALT is Randomly Generated"
        '
        'CmdRunPassword
        '
        Me.CmdRunPassword.Location = New System.Drawing.Point(427, 84)
        Me.CmdRunPassword.Name = "CmdRunPassword"
        Me.CmdRunPassword.Size = New System.Drawing.Size(86, 28)
        Me.CmdRunPassword.TabIndex = 87
        Me.CmdRunPassword.Text = "Calc Hashes"
        Me.CmdRunPassword.UseVisualStyleBackColor = True
        '
        'LBLPasswordsPBKDF
        '
        Me.LBLPasswordsPBKDF.AutoSize = True
        Me.LBLPasswordsPBKDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLPasswordsPBKDF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLPasswordsPBKDF.Location = New System.Drawing.Point(11, 461)
        Me.LBLPasswordsPBKDF.Name = "LBLPasswordsPBKDF"
        Me.LBLPasswordsPBKDF.Size = New System.Drawing.Size(417, 16)
        Me.LBLPasswordsPBKDF.TabIndex = 86
        Me.LBLPasswordsPBKDF.Text = "The SALT is not secret. It is usually randomly generated for each user"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(155, 358)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(50, 13)
        Me.Label38.TabIndex = 85
        Me.Label38.Text = "Iterations"
        '
        'NumUpDwnPBKDF
        '
        Me.NumUpDwnPBKDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDwnPBKDF.Location = New System.Drawing.Point(68, 356)
        Me.NumUpDwnPBKDF.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumUpDwnPBKDF.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumUpDwnPBKDF.Name = "NumUpDwnPBKDF"
        Me.NumUpDwnPBKDF.Size = New System.Drawing.Size(81, 22)
        Me.NumUpDwnPBKDF.TabIndex = 84
        Me.NumUpDwnPBKDF.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(11, 385)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(34, 13)
        Me.Label35.TabIndex = 83
        Me.Label35.Text = "SALT"
        '
        'TxtPBKDFSalt
        '
        Me.TxtPBKDFSalt.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPBKDFSalt.Location = New System.Drawing.Point(68, 382)
        Me.TxtPBKDFSalt.Name = "TxtPBKDFSalt"
        Me.TxtPBKDFSalt.Size = New System.Drawing.Size(360, 22)
        Me.TxtPBKDFSalt.TabIndex = 82
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(11, 411)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 13)
        Me.Label37.TabIndex = 79
        Me.Label37.Text = "SHA1"
        '
        'TxtPBKDFSaltSha1
        '
        Me.TxtPBKDFSaltSha1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPBKDFSaltSha1.Location = New System.Drawing.Point(68, 408)
        Me.TxtPBKDFSaltSha1.Name = "TxtPBKDFSaltSha1"
        Me.TxtPBKDFSaltSha1.Size = New System.Drawing.Size(619, 22)
        Me.TxtPBKDFSaltSha1.TabIndex = 78
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Maroon
        Me.Label34.Location = New System.Drawing.Point(11, 336)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(255, 16)
        Me.Label34.TabIndex = 77
        Me.Label34.Text = "The password hashed using PBKDF"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(11, 226)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 13)
        Me.Label33.TabIndex = 76
        Me.Label33.Text = "SALT"
        '
        'TxtSALTBasic
        '
        Me.TxtSALTBasic.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSALTBasic.Location = New System.Drawing.Point(68, 223)
        Me.TxtSALTBasic.Name = "TxtSALTBasic"
        Me.TxtSALTBasic.Size = New System.Drawing.Size(360, 22)
        Me.TxtSALTBasic.TabIndex = 75
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(11, 252)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(35, 13)
        Me.Label32.TabIndex = 72
        Me.Label32.Text = "SHA1"
        '
        'TxtBasicSaltSha1
        '
        Me.TxtBasicSaltSha1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBasicSaltSha1.Location = New System.Drawing.Point(68, 249)
        Me.TxtBasicSaltSha1.Name = "TxtBasicSaltSha1"
        Me.TxtBasicSaltSha1.Size = New System.Drawing.Size(619, 22)
        Me.TxtBasicSaltSha1.TabIndex = 71
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(11, 204)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(288, 16)
        Me.Label30.TabIndex = 70
        Me.Label30.Text = "Now the hash for the same password with SALT"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(11, 130)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 67
        Me.Label28.Text = "SHA1"
        '
        'TxtBasicSha1
        '
        Me.TxtBasicSha1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBasicSha1.Location = New System.Drawing.Point(68, 127)
        Me.TxtBasicSha1.Name = "TxtBasicSha1"
        Me.TxtBasicSha1.Size = New System.Drawing.Size(619, 22)
        Me.TxtBasicSha1.TabIndex = 66
        '
        'LblPasswords
        '
        Me.LblPasswords.AutoSize = True
        Me.LblPasswords.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPasswords.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblPasswords.Location = New System.Drawing.Point(26, 15)
        Me.LblPasswords.Name = "LblPasswords"
        Me.LblPasswords.Size = New System.Drawing.Size(330, 16)
        Me.LblPasswords.TabIndex = 65
        Me.LblPasswords.Text = "Enter or generate a password. The hash will be shown."
        '
        'CmdRandomPwd
        '
        Me.CmdRandomPwd.Location = New System.Drawing.Point(13, 44)
        Me.CmdRandomPwd.Name = "CmdRandomPwd"
        Me.CmdRandomPwd.Size = New System.Drawing.Size(106, 24)
        Me.CmdRandomPwd.TabIndex = 64
        Me.CmdRandomPwd.Text = "Random Pwd"
        Me.CmdRandomPwd.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(563, 47)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 13)
        Me.Label27.TabIndex = 63
        Me.Label27.Text = "Password"
        '
        'TxtPasswords
        '
        Me.TxtPasswords.BackColor = System.Drawing.SystemColors.Window
        Me.TxtPasswords.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPasswords.Location = New System.Drawing.Point(124, 44)
        Me.TxtPasswords.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtPasswords.MaxLength = 34
        Me.TxtPasswords.Name = "TxtPasswords"
        Me.TxtPasswords.Size = New System.Drawing.Size(428, 26)
        Me.TxtPasswords.TabIndex = 62
        Me.TxtPasswords.Text = "Generate or Enter Pwd"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(492, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Beta Version 6"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(11, 158)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 13)
        Me.Label29.TabIndex = 92
        Me.Label29.Text = "SHA2"
        '
        'TxtBasicSha2
        '
        Me.TxtBasicSha2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBasicSha2.Location = New System.Drawing.Point(68, 155)
        Me.TxtBasicSha2.Name = "TxtBasicSha2"
        Me.TxtBasicSha2.Size = New System.Drawing.Size(619, 22)
        Me.TxtBasicSha2.TabIndex = 91
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 708)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "Crypt Trainer"
        Me.TabControl1.ResumeLayout(False)
        Me.symmetric.ResumeLayout(False)
        Me.symmetric.PerformLayout()
        Me.DoT_NET_RSA.ResumeLayout(False)
        Me.DoT_NET_RSA.PerformLayout()
        Me.Full_RSA.ResumeLayout(False)
        Me.Full_RSA.PerformLayout()
        Me.PGP.ResumeLayout(False)
        Me.PGP.PerformLayout()
        Me.Encoding.ResumeLayout(False)
        Me.Encoding.PerformLayout()
        Me.anXoR.ResumeLayout(False)
        Me.anXoR.PerformLayout()
        Me.dh.ResumeLayout(False)
        Me.dh.PerformLayout()
        Me.tabCRLList.ResumeLayout(False)
        Me.tabCRLList.PerformLayout()
        Me.TabPasswords.ResumeLayout(False)
        Me.TabPasswords.PerformLayout()
        CType(Me.NumUpDwnPBKDF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
