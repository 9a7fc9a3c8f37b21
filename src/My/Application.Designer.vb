Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Eto.Eto
        End Sub

    End Class

End Namespace
