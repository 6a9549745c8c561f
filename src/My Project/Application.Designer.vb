Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MadFoton2.MadFoton2
        End Sub

    End Class

End Namespace
