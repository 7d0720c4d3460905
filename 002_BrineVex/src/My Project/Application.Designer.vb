Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BrineVex.RemoteStationDTSContBase
        End Sub

    End Class

End Namespace
