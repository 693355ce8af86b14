Imports System.Security.Cryptography

Public Class OtherTabsTests

    <Theory>
    <InlineData("hex", "53796D6D")>
    <InlineData("base64", "U3ltbWV0")>
    <InlineData("dec", "083121109109")>
    Public Sub Encode_then_DeCode_gives_the_text_back(ByVal sType As String, ByVal sStart As String)
        Using form As frmMain = Open_Tab("Encoding")
            form.cmbEncodeType.Text = sType
            form.CmdEncode3.PerformClick()
            Dim sText As String = form.txtEncodePlainText.Text
            form.cmdEncode.PerformClick()
            Assert.StartsWith(sStart, form.txtEncodedText.Text)
            form.CmdEncodeClear.PerformClick()
            form.cmdDecode.PerformClick()
            Assert.Equal(sText, form.txtEncodePlainText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Reverse_Scramble_gives_the_scrambled_text_back_until_Clear()
        Using form As frmMain = Open_Tab("anXoR")
            ' The last character's high byte is not zero: every byte of it is scrambled and comes back.
            Dim sText As String = "text to scramble " & ChrW(&H20AC)
            form.txtXoRPlainText.Text = sText
            form.txtXoRPassPhrase.Text = "test"
            form.cmdXoRScramble.PerformClick()
            Assert.NotEqual(sText, form.txtXoRScrambledText.Text)
            form.txtXoRPlainText.Text = ""
            form.cmdXoRReverseScramble.PerformClick()
            Assert.Equal(sText, form.txtXoRPlainText.Text)

            form.CmdClearXORCacl.PerformClick()
            form.txtXoRPlainText.Text = "kept"
            form.cmdXoRReverseScramble.PerformClick()
            Assert.Equal("kept", form.txtXoRPlainText.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("1", 768)>
    <InlineData("2", 1024)>
    Public Sub Calc_DH_agrees_on_K_for_the_prime_of_the_index(ByVal sIndex As String, ByVal iBits As Integer)
        Using form As frmMain = Open_Tab("dh")
            form.cmbDHIndex.Text = sIndex
            form.cmdDHCalc.PerformClick()
            Dim lines As String() = form.txtDHOutPut.Lines
            Assert.Contains("Prime Size: " & iBits & " bits", lines)
            Dim sKAlice As String = lines.Single(Function(l) l.StartsWith("Alice K: ")).Substring(9)
            Dim sKBob As String = lines.Single(Function(l) l.StartsWith("Bob K: ")).Substring(7)
            Assert.Equal(sKAlice, sKBob)
            Assert.Equal("K Values Match: True", lines.Last())
        End Using
    End Sub

    <Fact>
    Public Sub Threaded_Get_CRLs_scans_the_folder_and_gives_the_buttons_back_when_done()
        IO.Directory.CreateDirectory("crl")
        IO.File.WriteAllText("crl/unsigned1.exe", "")
        IO.File.WriteAllText("crl/unsigned2.exe", "")
        Using form As frmMain = Open_Tab("tabCRLList")
            form.txtPath2check.Text = "crl"
            ' Answers Yes to the scan's question, shown on the UI thread.
            Dim answer As New Timer() With {.Interval = 100, .Enabled = True}
            AddHandler answer.Tick, Sub()
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                            box.DialogResult = DialogResult.Yes
                                        Next
                                    End Sub
            ' The scan buttons are hidden in the designer.
            form.CmdThreadedGetCRLs.Visible = True
            form.CmdThreadedGetCRLs.PerformClick()
            Assert.False(form.cmdGetCRLs.Enabled)
            Dim swWait As Stopwatch = Stopwatch.StartNew()
            Do Until form.CmdThreadedGetCRLs.Enabled OrElse swWait.ElapsedMilliseconds > 10000
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
            answer.Dispose()
            Assert.True(form.cmdGetCRLs.Enabled)
            Assert.Equal("Processing 2 of 2 items.", form.lblCertProcess.Text)
        End Using
    End Sub

    ''' <summary>PBKDF1 of RFC 2898: SHA-1 of password and salt, hashed again iterations - 1 times.</summary>
    Private Shared Function Pbkdf1_Sha1(ByVal sPassword As String, ByVal sSalt As String, ByVal iIterations As Integer) As String
        Using sha As SHA1 = SHA1.Create()
            Dim bytHash As Byte() = sha.ComputeHash(Text.Encoding.ASCII.GetBytes(sPassword & sSalt))
            For i As Integer = 2 To iIterations
                bytHash = sha.ComputeHash(bytHash)
            Next
            Return BitConverter.ToString(bytHash).Replace("-", "")
        End Using
    End Function

    <Fact>
    Public Sub Calc_Hashes_shows_the_hashes_and_a_PBKDF_key_of_the_salt_and_iterations()
        Using form As frmMain = Open_Tab("TabPasswords")
            form.TxtPasswords.Text = "password"
            form.TxtSALTBasic.Text = "salt"
            form.NumUpDwnPBKDF.Value = 100
            form.CmdRunPassword.PerformClick()
            Assert.Equal("5BAA61E4C9B93F3F0682250B6CF8331B7EE68FD8", form.TxtBasicSha1.Text)
            Assert.Equal("5E884898DA28047151D0E56F8DC6292773603D0D6AABBDD62A11EF721D1542D8", form.TxtBasicSha2.Text)
            Assert.Equal("C88E9C67041A74E0357BEFDFF93F87DDE0904214", form.TxtBasicSaltSha1.Text)
            ' PBKDF1 with SHA-1 gives its whole 160 bits and no more.
            Assert.Equal(Pbkdf1_Sha1("password", "salt", 100), form.TxtPBKDFSaltSha1.Text)

            form.NumUpDwnPBKDF.Value = 101
            form.CmdRunPassword.PerformClick()
            Assert.Equal(Pbkdf1_Sha1("password", "salt", 101), form.TxtPBKDFSaltSha1.Text)

            ' An empty salt is generated, shown in both salt boxes and used.
            form.TxtSALTBasic.Text = ""
            form.CmdRunPassword.PerformClick()
            Dim sSalt As String = form.TxtSALTBasic.Text
            Assert.Equal(8, sSalt.Length)
            Assert.Equal(sSalt, form.TxtPBKDFSalt.Text)
            Assert.Equal(Pbkdf1_Sha1("password", sSalt, 101), form.TxtPBKDFSaltSha1.Text)
        End Using
    End Sub

End Class
