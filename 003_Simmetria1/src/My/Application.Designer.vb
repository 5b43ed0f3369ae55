Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Simmetria1.FormMenu
        End Sub

    End Class

End Namespace
