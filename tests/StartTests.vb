Imports System.Reflection

' The forms of Windows Forms belong to one thread at a time under Mono: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module FormHelper

    ''' <summary>Opens the main window as a user sees it and selects one tab, so its buttons can be clicked.</summary>
    Friend Function Open_Tab(ByVal sTabName As String) As frmMain
        Dim form As New frmMain()
        form.Show()
        form.TabControl1.SelectedTab = form.TabControl1.TabPages(sTabName)
        Application.DoEvents()
        Return form
    End Function

End Module

Public Class StartTests

    <Fact>
    Public Sub Start_opens_the_main_window_with_its_nine_tabs_and_filled_combos()
        ' What My.MyApplication's Main does before it runs the main form.
        Dim app As New Global.Crypt_Trainer.My.MyApplication()
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Using form As frmMain = DirectCast(app.GetType().GetProperty("MainForm", flags).GetValue(app), frmMain)
            form.Show()
            Assert.Equal(9, form.TabControl1.TabCount)
            Assert.Equal({"Rijndael (128 Bit)", "Triple DES"}, form.cmbEncryptAlg.Items.Cast(Of String)())
            Assert.Equal("2to32_CHAR_TRNK_PADDED_DES-AES", form.txtSymmetricKey.Text)
            Assert.Equal(8, form.cmbDHIndex.Items.Count)
            Assert.Equal("Raw Encrypted Text", form.cmbFullRsaTypeOutput.Text)
        End Using
    End Sub

End Class
