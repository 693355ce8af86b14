' Form class holding key-related constants: marker strings, key and IV lengths, a default key
' string, and a key folder with public and private key file names.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private m_sKey As String
    Private Const mc_sStart As String = "-M-"
    Private Const mc_sEnd As String = "-C-"
    Private Const mc_DESKeyLen As Integer = 24
    Private Const mc_AESKeyLen As Integer = 32
    ''' <summary>
    ''' Sixteen equals the AES block size in bytes, which an AES IV must match.
    ''' </summary>
    Private Const mc_AES_IV_len As Integer = 16
    ''' <summary>
    ''' Eight equals the DES block size in bytes.
    ''' </summary>
    Private Const mc_DES_IV_len As Integer = 8
    Private Const mc_sKeyDefault As String = "2to32_CHAR_TRNK_PADDED_DES-AES"
    Private Const mc_KEYS_PATH As String = "C:\KEYS"
    Private Const mc_FULLRSAPUBLIC As String = "FullRSAPublic.key"
    Private Const mc_FULLRSAPRIVATE As String = "FullRSAPrivate.key"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
