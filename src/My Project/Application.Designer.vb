Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ReversMoveSettings.FormRMS
        End Sub

    End Class

End Namespace
