Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CmdTextFullRSA3 As Button
    Friend WithEvents CmdTextFullRSAClear As Button
    Friend WithEvents CmdTextFullRSA2 As Button
    Friend WithEvents CmdTextFullRSA1 As Button
    Friend WithEvents CmdEncode3 As Button
    Friend WithEvents CmdEncodeClear As Button
    Friend WithEvents CmdEncode2 As Button
    Friend WithEvents CmdEncode1 As Button
    Friend WithEvents TabPasswords As System.Windows.Forms.TabPage
    Friend WithEvents CmdRunPassword As Button
    Friend WithEvents LBLPasswordsPBKDF As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents NumUpDwnPBKDF As NumericUpDown
    Friend WithEvents Label37 As Label
    Friend WithEvents TxtPBKDFSaltSha1 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents TxtSALTBasic As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents TxtBasicSaltSha1 As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents TxtBasicSha1 As TextBox
    Friend WithEvents LblPasswords As Label
    Friend WithEvents CmdRandomPwd As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents TxtPasswords As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents TxtPBKDFSalt As TextBox
    Friend WithEvents CmdNewSalt As Button
    Friend WithEvents Label29 As Label
    Friend WithEvents TxtBasicSha2 As TextBox
End Class
