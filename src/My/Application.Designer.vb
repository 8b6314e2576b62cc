Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Täring.peaaken
        End Sub
    End Class
End Namespace
