Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PackBarre.Barre
        End Sub

    End Class

End Namespace
