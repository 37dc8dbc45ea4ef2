Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ATM_Demo_F07.frmMain
        End Sub

    End Class

End Namespace
