Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BrariVel.SolbeDex
        End Sub

    End Class

End Namespace
