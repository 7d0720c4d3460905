Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BellaVex.ServerForm
        End Sub

    End Class

End Namespace
