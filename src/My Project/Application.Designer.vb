Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Crypt_Trainer.frmMain
        End Sub

    End Class

End Namespace
